''' <summary>
''' Network message wrapping one StartupActionAddObject as the action to add.
''' </summary>
Public Class StartupActionAddMessage
    Inherits NetworkMessage
    Public Property ProtocolID As Integer
    Private _isInitialized As Boolean = False

    Public newAction As StartupActionAddObject
End Class
