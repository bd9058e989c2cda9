''' <summary>
''' storageMaxSlot is UInteger and defaults to 0.
''' </summary>
Public Class ExchangeStartedWithStorageMessage
    Inherits ExchangeStartedMessage

#Region " Fields "

    Public Shadows Property ProtocolID As Integer

    Private _isInitialized As Boolean

    ''' <summary>
    ''' Gets or sets the protocol message fields.
    ''' </summary>
    Public storageMaxSlot As UInteger

#End Region

End Class
