''' <summary>
''' sellerId is Double. objectsInfos is Nothing until assigned, so check it before iterating.
''' </summary>
Public Class ExchangeStartOkHumanVendorMessage
    Inherits NetworkMessage

#Region " Fields "

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean

    ''' <summary>
    ''' Gets or sets the protocol message fields.
    ''' </summary>
    Public sellerId As Double
    Public objectsInfos As List(Of ObjectItemToSellInHumanVendorShop)

#End Region

End Class
