''' <summary>
''' Has no data fields: only ProtocolID, so the message type carries meaning.
''' </summary>
Public Class ExchangeRequestOnShopStockMessage
    Inherits NetworkMessage

#Region " Fields "

    Public Property ProtocolID As Integer

#End Region

End Class
