''' <summary>
''' objectInfo is a single ObjectItemToSell and is Nothing until assigned.
''' </summary>
Public Class ExchangeShopStockMovementUpdatedMessage
    Inherits NetworkMessage

#Region " Fields "

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean

    ''' <summary>
    ''' Gets or sets the protocol message fields.
    ''' </summary>
    Public objectInfo As ObjectItemToSell

#End Region

End Class
