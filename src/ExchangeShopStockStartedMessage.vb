''' <summary>
''' objectsInfos is Nothing until assigned. An empty shop needs an empty list, not Nothing.
''' </summary>
Public Class ExchangeShopStockStartedMessage
    Inherits NetworkMessage

#Region " Fields "

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean

    ''' <summary>
    ''' Gets or sets the protocol message fields.
    ''' </summary>
    Public objectsInfos As List(Of ObjectItemToSell)

#End Region

End Class
