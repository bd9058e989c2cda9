''' <summary>
''' Has no payload beyond ProtocolID, so the message type alone signals it.
''' </summary>
Public Class ExchangeReplayStopMessage
    Inherits NetworkMessage

#Region " Fields "

    Public Property ProtocolID As Integer

#End Region

End Class
