''' <summary>
''' Network message carrying the storage's kamas total as a signed Integer.
''' </summary>
Public Class StorageKamasUpdateMessage
    Inherits NetworkMessage
    Public Property ProtocolID As Integer
    Private _isInitialized As Boolean = False

    Public kamasTotal As Integer
End Class
