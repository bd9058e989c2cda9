''' <summary>
''' Party event message: Deserialize first reads the inherited party id through the base chain, then
''' runs its own empty step, which subclasses can override to read more fields.
''' </summary>
Public Class AbstractPartyEventMessage
    Inherits AbstractPartyMessage

    ''' <summary>
    ''' Shadows hides the base ProtocolID, so the two properties hold separate values.
    ''' </summary>
    Public Shadows Property ProtocolID As Integer
    Private _isInitialized As Boolean

    Sub New()
    End Sub

    Public Overrides Sub Init()
    End Sub

    Public Overrides Sub Deserialize(ByVal reader As BigEndianReader)
        MyBase.Deserialize(reader)
        Me.deserializeAs_AbstractPartyEventMessage(reader)
    End Sub

    Public Overridable Sub deserializeAs_AbstractPartyEventMessage(ByVal reader As BigEndianReader)
    End Sub

End Class
