''' <summary>
''' buyerDescriptor is Nothing until assigned.
''' </summary>
Public Class ExchangeStartedBidBuyerMessage
    Inherits NetworkMessage

#Region " Fields "

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean

    ''' <summary>
    ''' Gets or sets the protocol message fields.
    ''' </summary>
    Public buyerDescriptor As SellerBuyerDescriptor

#End Region

End Class
