''' <summary>
''' object is a List here, unlike the single ObjectItem in ExchangeObjectAddedMessage.
''' </summary>
Public Class ExchangeObjectsAddedMessage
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
