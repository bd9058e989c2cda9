''' <summary>
''' Network message whose spouse payload is typed Object, so readers must cast it.
''' </summary>
Public Class SpouseInformationsMessage
    Inherits NetworkMessage
    Public Property ProtocolID As Integer
    Private _isInitialized As Boolean = False

    Public spouse As Object
End Class
