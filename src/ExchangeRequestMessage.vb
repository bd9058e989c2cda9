''' <summary>
''' Base for the player and multicraft request messages. exchangeType defaults to 0.
''' </summary>
Public Class ExchangeRequestMessage
    Inherits NetworkMessage

#Region " Fields "

    Public Property ProtocolID As Integer

    ''' <summary>
    ''' Private, so derived request messages keep their own separate _isInitialized.
    ''' </summary>
    Private _isInitialized As Boolean

    ''' <summary>
    ''' Gets or sets the protocol message fields.
    ''' </summary>
    Public exchangeType As Integer

#End Region

End Class
