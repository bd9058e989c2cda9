''' <summary>
''' object is a single ObjectItem, unlike the list in ExchangeObjectsModifiedMessage.
''' </summary>
Public Class ExchangeObjectModifiedMessage
    Inherits ExchangeObjectMessage

#Region " Fields "

    ''' <summary>
    ''' Reading through an ExchangeObjectMessage reference returns the base ProtocolID, not this
    ''' one.
    ''' </summary>
    Public Shadows Property ProtocolID As Integer

    Private _isInitialized As Boolean

    ''' <summary>
    ''' Gets or sets the protocol message fields.
    ''' </summary>
    Public [object] As ObjectItem

#End Region

End Class
