Public Class ChatAdminServerMessage
    Inherits ChatServerMessage

    Public Property ProtocolID As Integer

    ''' <summary>
    ''' This private flag is a separate field from the base class's flag.
    ''' </summary>
    Private _isInitialized As Boolean
End Class
