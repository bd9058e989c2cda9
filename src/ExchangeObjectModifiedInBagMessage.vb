''' <summary>
''' object is a single ObjectItem, Nothing until assigned. remote comes from the base.
''' </summary>
Public Class ExchangeObjectModifiedInBagMessage
    Inherits ExchangeObjectMessage

#Region " Fields "

    ''' <summary>
    ''' Shadowed property. The value seen depends on the declared type of the reference.
    ''' </summary>
    Public Shadows Property ProtocolID As Integer

    Private _isInitialized As Boolean

    ''' <summary>
    ''' Gets or sets the protocol message fields.
    ''' </summary>
    Public [object] As ObjectItem

#End Region

End Class
