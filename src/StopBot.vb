''' <summary>
''' Message type with no payload fields beyond its protocol id.
''' </summary>
Public Class StopBot
    Inherits NetworkMessage
    Public Property ProtocolID As Integer
    Private _isInitialized As Boolean = False
End Class
