''' <summary>
''' Inherits exchangeType and adds only target, a Double.
''' </summary>
Public Class ExchangePlayerRequestMessage
    Inherits ExchangeRequestMessage

#Region " Fields "

    Public Shadows Property ProtocolID As Integer

    Private _isInitialized As Boolean

    ''' <summary>
    ''' Gets or sets the protocol message fields.
    ''' </summary>
    Public target As Double

#End Region

End Class
