''' <summary>
''' Plural form of the single removal message: a list of unsigned object UIDs.
''' </summary>
Public Class StorageObjectsRemoveMessage
    Inherits NetworkMessage
    Public Property ProtocolID As Integer
    Private _isInitialized As Boolean = False

    Public objectUIDList As List(Of UInteger)
End Class
