''' <summary>
''' quantity is signed Integer, so a negative value can be stored.
''' </summary>
Public Class ExchangeObjectMoveKamaMessage
    Inherits NetworkMessage

#Region " Fields "

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean

    ''' <summary>
    ''' Gets or sets the protocol message fields.
    ''' </summary>
    Public quantity As Integer

#End Region

End Class
