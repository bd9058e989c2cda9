''' <summary>
''' npcId is Double, exact for whole numbers up to 2^53.
''' </summary>
Public Class ExchangeStartOkNpcTradeMessage
    Inherits NetworkMessage

#Region " Fields "

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean

    ''' <summary>
    ''' Gets or sets the protocol message fields.
    ''' </summary>
    Public npcId As Double

#End Region

End Class
