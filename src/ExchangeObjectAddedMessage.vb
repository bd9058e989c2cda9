''' <summary>
''' remote is inherited from ExchangeObjectMessage. object holds a single ObjectItem, Nothing until
''' assigned.
''' </summary>
Public Class ExchangeObjectAddedMessage
    Inherits ExchangeObjectMessage

#Region " Fields "

    ''' <summary>
    ''' Hides ExchangeObjectMessage.ProtocolID. A base-typed reference reads the base property, not
    ''' this one.
    ''' </summary>
    Public Shadows Property ProtocolID As Integer

    Private _isInitialized As Boolean

    ''' <summary>
    ''' Gets or sets the protocol message fields.
    ''' </summary>
    Public [object] As ObjectItem

#End Region

End Class
