''' <summary>
''' object is a list of ObjectItem and is Nothing until assigned.
''' </summary>
Public Class ExchangeObjectsModifiedMessage
    Inherits ExchangeObjectMessage

#Region " Fields "

    Public Shadows Property ProtocolID As Integer

    Private _isInitialized As Boolean

    ''' <summary>
    ''' Gets or sets the protocol message fields.
    ''' </summary>
    Public [object] As List(Of ObjectItem)

#End Region

End Class
