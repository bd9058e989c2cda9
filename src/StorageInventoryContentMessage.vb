''' <summary>
''' Subclass of InventoryContentMessage that adds no payload fields of its own.
''' </summary>
Public Class StorageInventoryContentMessage
    Inherits InventoryContentMessage
    Public Property ProtocolID As Integer
    Private _isInitialized As Boolean = False

End Class
