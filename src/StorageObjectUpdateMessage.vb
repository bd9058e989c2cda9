Public Class StorageObjectUpdateMessage
    Inherits NetworkMessage
    Public Property ProtocolID As Integer
    Private _isInitialized As Boolean = False

    ''' <summary>
    ''' object is Nothing until assigned, so check it before reading its fields.
    ''' </summary>
    Public [object] As ObjectItem
End Class
