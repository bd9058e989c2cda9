Public Class ChatClientPrivateWithObjectMessage
    Inherits ChatClientPrivateMessage

    ''' <summary>
    ''' Hides ChatClientPrivateMessage.ProtocolID when accessed through this type.
    ''' </summary>
    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean
    Public objects As List(Of ObjectItem)
End Class
