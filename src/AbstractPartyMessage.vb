Public Class AbstractPartyMessage
    Inherits NetworkMessage

    Public Property ProtocolID As Integer
    Private _isInitialized As Boolean
    Public partyId As UInteger
    Sub New()
    End Sub

    Public Overridable Sub Init()
    End Sub

    ''' <summary>
    ''' Derived classes call this before reading their own fields, so the stream order depends on
    ''' it.
    ''' </summary>
    Public Overridable Sub Deserialize(ByVal _param1 As BigEndianReader)
        Me.deserializeAs_AbstractPartyMessage(_param1)
    End Sub

    Public Overridable Sub deserializeAs_AbstractPartyMessage(ByVal _param1 As BigEndianReader)
        ' partyId is a variable-length unsigned int and is the first field for every derived party
        ' message.
        Me.partyId = _param1.ReadVarUhInt
    End Sub

End Class
