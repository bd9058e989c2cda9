''' <summary>
''' objectUID is a list of UInteger here, not the single value used in
''' ExchangeObjectRemovedMessage.
''' </summary>
Public Class ExchangeObjectsRemovedMessage
    Inherits ExchangeObjectMessage

#Region " Fields "

    Public Shadows Property ProtocolID As Integer

    Private _isInitialized As Boolean

    ''' <summary>
    ''' Gets or sets the protocol message fields.
    ''' </summary>
    Public objectUID As List(Of UInteger)

#End Region

End Class
