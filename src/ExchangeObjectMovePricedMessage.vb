''' <summary>
''' Declares a second price field of type UInteger, so a derived instance holds both fields. Which
''' one code sees depends on the declared type of the reference.
''' </summary>
Public Class ExchangeObjectMovePricedMessage
    Inherits ExchangeObjectMoveMessage

#Region " Fields "

    ''' <summary>
    ''' Shadowed, like price. A base-typed reference reads ExchangeObjectMoveMessage.ProtocolID.
    ''' </summary>
    Public Shadows Property ProtocolID As Integer

    Private _isInitialized As Boolean

    ''' <summary>
    ''' Gets or sets the protocol message fields.
    ''' </summary>
    Public Shadows price As UInteger

#End Region

End Class
