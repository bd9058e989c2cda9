''' <summary>
''' Base of the WithPods and WithStorage messages. exchangeType defaults to 0.
''' </summary>
Public Class ExchangeStartedMessage
    Inherits NetworkMessage

#Region " Fields "

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean

    ''' <summary>
    ''' Gets or sets the protocol message fields.
    ''' </summary>
    Public exchangeType As Integer

#End Region

End Class
