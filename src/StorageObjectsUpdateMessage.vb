''' <summary>
''' Network message carrying a list of ObjectItem entries for storage.
''' </summary>
Public Class StorageObjectsUpdateMessage
    Inherits NetworkMessage
    Public Property ProtocolID As Integer
    Private _isInitialized As Boolean = False

    Public objectList As List(Of ObjectItem)
End Class
