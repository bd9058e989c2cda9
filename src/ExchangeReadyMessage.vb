''' <summary>
''' ready defaults to False and step to 0 until assigned.
''' </summary>
Public Class ExchangeReadyMessage
    Inherits NetworkMessage

#Region " Fields "

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean

    ''' <summary>
    ''' Gets or sets the protocol message fields.
    ''' </summary>
    Public ready As Boolean
    Public [step] As UInteger

#End Region

End Class
