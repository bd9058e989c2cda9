Public Class ExchangeStartOkCraftWithInformationMessage
    Inherits ExchangeStartOkCraftMessage

#Region " Fields "

    ''' <summary>
    ''' Shadowed property. A base-typed reference reads ExchangeStartOkCraftMessage.ProtocolID.
    ''' </summary>
    Public Shadows Property ProtocolID As Integer

    Private _isInitialized As Boolean

    ''' <summary>
    ''' Gets or sets the protocol message fields.
    ''' </summary>
    Public skillId As UInteger

#End Region

End Class
