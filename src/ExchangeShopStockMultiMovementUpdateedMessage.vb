''' <summary>
''' List form of ExchangeShopStockMovementUpdateedMessage. It stays Nothing until assigned.
''' </summary>
Public Class ExchangeShopStockMultiMovementUpdateedMessage
    Inherits NetworkMessage

#Region " Fields "

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean

    ''' <summary>
    ''' Gets or sets the protocol message fields.
    ''' </summary>
    Public objecttInfoList As List(Of ObjectItemToSell)

#End Region

End Class
