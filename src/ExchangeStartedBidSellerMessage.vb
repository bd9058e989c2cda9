''' <summary>
''' sellerDescriptor and objectsInfos are both Nothing until assigned, and each is set
''' independently.
''' </summary>
Public Class ExchangeStartedBidSellerMessage
    Inherits NetworkMessage

#Region " Fields "

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean

    ''' <summary>
    ''' Gets or sets the protocol message fields.
    ''' </summary>
    Public sellerDescriptor As SellerBuyerDescriptor
    Public objectsInfos As List(Of ObjectItemToSellInBid)

#End Region

End Class
