''' <summary>
''' Network message pairing an unsigned action id with a character id stored as Double.
''' </summary>
Public Class StartupActionsObjetAttributionMessage
    Inherits NetworkMessage
    Public Property ProtocolID As Integer
    Private _isInitialized As Boolean = False

    Public actionId As UInteger
    Public characterId As Double
End Class
