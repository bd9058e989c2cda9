''' <summary>
''' Inherits exchangeType from ExchangeRequestMessage. target is Double, skillId is UInteger.
''' </summary>
Public Class ExchangePlayerMultiCraftRequestMessage
    Inherits ExchangeRequestMessage

#Region " Fields "

    ''' <summary>
    ''' Shadowed property. Through an ExchangeRequestMessage reference the base ProtocolID is read.
    ''' </summary>
    Public Shadows Property ProtocolID As Integer

    Private _isInitialized As Boolean

    ''' <summary>
    ''' Gets or sets the protocol message fields.
    ''' </summary>
    Public target As Double
    Public skillId As UInteger

#End Region

End Class
