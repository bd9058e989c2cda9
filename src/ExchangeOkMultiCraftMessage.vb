''' <summary>
''' initiatorId and otherId are Double. Whole numbers stay exact only up to 2^53, which is
''' 9,007,199,254,740,992.
''' </summary>
Public Class ExchangeOkMultiCraftMessage
    Inherits NetworkMessage

#Region " Fields "

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean

    ''' <summary>
    ''' Gets or sets the protocol message fields.
    ''' </summary>
    Public initiatorId As Double
    Public otherId As Double
    ''' <summary>
    ''' role is a plain Integer. The type accepts any value, including 0.
    ''' </summary>
    Public role As Integer

#End Region

End Class
