''' <summary>
''' Network message carrying a list of StatedElement entries for a map.
''' </summary>
Public Class StatedMapUpdateMessage
    Inherits NetworkMessage
    Public Property ProtocolID As Integer
    Private _isInitialized As Boolean = False

    Public statedElements As List(Of StatedElement)
End Class
