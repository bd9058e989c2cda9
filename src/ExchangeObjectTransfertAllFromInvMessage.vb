''' <summary>
''' Has no payload beyond ProtocolID, so the message type alone carries meaning.
''' </summary>
Public Class ExchangeObjectTransfertAllFromInvMessage
    Inherits NetworkMessage

#Region " Fields "

    Public Property ProtocolID As Integer

#End Region

End Class
