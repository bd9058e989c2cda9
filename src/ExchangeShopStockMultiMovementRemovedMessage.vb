''' <summary>
''' objectIdList is Nothing until assigned, which differs from an empty list.
''' </summary>
Public Class ExchangeShopStockMultiMovementRemovedMessage
    Inherits NetworkMessage

#Region " Fields "

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean

    ''' <summary>
    ''' Gets or sets the protocol message fields.
    ''' </summary>
    Public objectIdList As List(Of UInteger)

#End Region

End Class
