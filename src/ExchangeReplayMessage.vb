''' <summary>
''' count is signed Integer, so zero and negative values are representable.
''' </summary>
Public Class ExchangeReplayMessage
    Inherits NetworkMessage

#Region " Fields "

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean

    ''' <summary>
    ''' Gets or sets the protocol message fields.
    ''' </summary>
    Public count As Integer

#End Region

End Class
