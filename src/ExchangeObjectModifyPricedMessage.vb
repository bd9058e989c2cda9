''' <summary>
''' Reuses the priced-move fields unchanged, including the UInteger price, and shadows only
''' ProtocolID.
''' </summary>
Public Class ExchangeObjectModifyPricedMessage
    Inherits ExchangeObjectMovePricedMessage

#Region " Fields "

    Public Shadows Property ProtocolID As Integer

    Private _isInitialized As Boolean

#End Region

End Class
