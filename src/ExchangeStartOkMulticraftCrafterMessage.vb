''' <summary>
''' skillId is UInteger and defaults to 0.
''' </summary>
Public Class ExchangeStartOkMulticraftCrafterMessage
    Inherits NetworkMessage

#Region " Fields "

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean

    ''' <summary>
    ''' Gets or sets the protocol message fields.
    ''' </summary>
    Public skillId As UInteger

#End Region

End Class
