''' <summary>
''' object is a single ObjectItem. remote is inherited.
''' </summary>
Public Class ExchangeObjectPutInBagMessage
    Inherits ExchangeObjectMessage

#Region " Fields "

    ''' <summary>
    ''' Hides the base ProtocolID when accessed through this type only.
    ''' </summary>
    Public Shadows Property ProtocolID As Integer

    Private _isInitialized As Boolean

    ''' <summary>
    ''' Gets or sets the protocol message fields.
    ''' </summary>
    Public [object] As ObjectItem

#End Region

End Class
