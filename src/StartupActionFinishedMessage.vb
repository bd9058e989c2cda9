''' <summary>
''' Network message reporting an action id, whether it succeeded, and whether it ran automatically.
''' </summary>
Public Class StartupActionFinishedMessage
    Inherits NetworkMessage
    Public Property ProtocolID As Integer
    Private _isInitialized As Boolean = False

    Public success As Boolean
    Public actionId As UInteger
    Public automaticAction As Boolean
End Class
