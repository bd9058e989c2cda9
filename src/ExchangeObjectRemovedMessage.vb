''' <summary>
''' Single UInteger id, unlike the list in ExchangeObjectsRemovedMessage. Its range is 0 to
''' 4,294,967,295.
''' </summary>
Public Class ExchangeObjectRemovedMessage
    Inherits ExchangeObjectMessage

#Region " Fields "

    Public Shadows Property ProtocolID As Integer

    Private _isInitialized As Boolean

    ''' <summary>
    ''' Gets or sets the protocol message fields.
    ''' </summary>
    Public objectUID As UInteger

#End Region

End Class
