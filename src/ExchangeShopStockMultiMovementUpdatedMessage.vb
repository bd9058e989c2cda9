''' <summary>
''' List form of ExchangeShopStockMovementUpdatedMessage. It stays Nothing until assigned.
''' </summary>
Public Class ExchangeShopStockMultiMovementUpdatedMessage
    Inherits NetworkMessage

#Region " Fields "

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean

    ''' <summary>
    ''' Gets or sets the protocol message fields.
    ''' </summary>
    Public objectInfoList As List(Of ObjectItemToSell)

#End Region

End Class
