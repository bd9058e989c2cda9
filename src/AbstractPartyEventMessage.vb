Public Class AbstractPartyEventMessage
    Inherits AbstractPartyMessage

    ''' <summary>
    ''' Shadows hides the base ProtocolID, so a value set through an AbstractPartyMessage reference
    ''' is not seen here.
    ''' </summary>
    Public Shadows Property ProtocolID As Integer
    Private _isInitialized As Boolean

    Sub New()
    End Sub

    Public Overrides Sub Init()
    End Sub

    ''' <summary>
    ''' The base part is read first, so partyId comes before any field this class adds.
    ''' </summary>
    Public Overrides Sub Deserialize(ByVal _param1 As BigEndianReader)
        MyBase.Deserialize(_param1)
        Me.deserializeAs_AbstractPartyEventMessage(_param1)
    End Sub

    Public Overridable Sub deserializeAs_AbstractPartyEventMessage(ByVal _param1 As BigEndianReader)
    End Sub

End Class
