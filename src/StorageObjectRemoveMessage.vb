''' <summary>
''' Network message naming one object, by unsigned UID, to remove from storage.
''' </summary>
Public Class StorageObjectRemoveMessage
    Inherits NetworkMessage
    Public Property ProtocolID As Integer
    Private _isInitialized As Boolean = False

    Public objectUID As UInteger
End Class
