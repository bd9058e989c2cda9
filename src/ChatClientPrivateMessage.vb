Public Class ChatClientPrivateMessage
    Inherits ChatAbstractClientMessage

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean
    ''' <summary>
    ''' receiver is a String name, not a numeric id.
    ''' </summary>
    Public receiver As String
End Class
