''' <summary>
''' mountDescription starts as Nothing, not an empty list. Check it before iterating it or calling
''' Add.
''' </summary>
Public Class ExchangeMountsPaddockAddMessage
    Inherits NetworkMessage

#Region " Fields "

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean

    ''' <summary>
    ''' Gets or sets the protocol message fields.
    ''' </summary>
    Public mountDescription As List(Of MountClientData)

#End Region

End Class
