Public Class ChatServerCopyMessage
    Inherits ChatAbstractServerMessage

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean
    ''' <summary>
    ''' receiverId and receiverName are separate, and nothing here keeps them consistent.
    ''' </summary>
    Public receiverId As Double
    Public receiverName As String
End Class
