''' <summary>
''' The two percentages are stored separately. Nothing here makes them sum to 100 or caps either
''' one.
''' </summary>
Public Class ExchangeStartOkRecycleTradeMessage
    Inherits NetworkMessage

#Region " Fields "

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean

    ''' <summary>
    ''' Gets or sets the protocol message fields.
    ''' </summary>
    Public percentToPrism As UInteger
    Public percentToPlayer As UInteger

#End Region

End Class
