''' <summary>
''' Holds only ProtocolID, so the message type alone signals the event.
''' </summary>
Public Class ExchangeStartOkRunesTradeMessage
    Inherits NetworkMessage

#Region " Fields "

    Public Property ProtocolID As Integer

#End Region

End Class
