''' <summary>
''' Network message carrying one character id, stored as a Double.
''' </summary>
Public Class StartupActionsAllAttributionMessage
    Inherits NetworkMessage
    Public Property ProtocolID As Integer
    Private _isInitialized As Boolean = False

    Public characterId As Double
End Class
