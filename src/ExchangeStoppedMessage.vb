''' <summary>
''' id is Double, exact for whole numbers up to 2^53.
''' </summary>
Public Class ExchangeStoppedMessage
    Inherits NetworkMessage

#Region " Fields "

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean

    ''' <summary>
    ''' Gets or sets the protocol message fields.
    ''' </summary>
    Public id As Double

#End Region

End Class
