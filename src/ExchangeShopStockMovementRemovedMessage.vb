''' <summary>
''' Single UInteger id. The multi-movement message carries a list instead.
''' </summary>
Public Class ExchangeShopStockMovementRemovedMessage
    Inherits NetworkMessage

#Region " Fields "

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean

    ''' <summary>
    ''' Gets or sets the protocol message fields.
    ''' </summary>
    Public objectId As UInteger

#End Region

End Class
