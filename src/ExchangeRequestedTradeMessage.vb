''' <summary>
''' Inherits exchangeType. source and target are Double and exact for whole numbers up to 2^53.
''' </summary>
Public Class ExchangeRequestedTradeMessage
    Inherits ExchangeRequestedMessage

#Region " Fields "

    ''' <summary>
    ''' Hides ExchangeRequestedMessage.ProtocolID for references typed as this class.
    ''' </summary>
    Public Shadows Property ProtocolID As Integer

    Private _isInitialized As Boolean

    ''' <summary>
    ''' Gets or sets the protocol message fields.
    ''' </summary>
    Public source As Double
    Public target As Double

#End Region

End Class
