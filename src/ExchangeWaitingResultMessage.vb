''' <summary>
''' bwait defaults to False.
''' </summary>
Public Class ExchangeWaitingResultMessage
    Inherits NetworkMessage

#Region " Fields "

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean

    ''' <summary>
    ''' Gets or sets the protocol message fields.
    ''' </summary>
    Public bwait As Boolean

#End Region

End Class
