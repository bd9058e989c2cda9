''' <summary>
''' Has no data fields: the message type alone carries meaning, beside ProtocolID.
''' </summary>
Public Class ExchangeObjectTransfertExistingFromInvMessage
    Inherits NetworkMessage

#Region " Fields "

    Public Property ProtocolID As Integer

#End Region

End Class
