''' <summary>
''' Keeps bid-house and merchant sales in two separate lists, each Nothing until assigned.
''' </summary>
Public Class ExchangeOfflineSoldItemsMessage
    Inherits NetworkMessage

#Region " Fields "

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean

    Public bidHouseItems As List(Of ObjectItemGenericQuantityPrice)
    Public merchantItems As List(Of ObjectItemGenericQuantityPrice)

#End Region
End Class
