''' <summary>
''' Network message wrapping a single StatedElement, where StatedMapUpdateMessage carries a list.
''' </summary>
Public Class StatedElementUpdatedMessage
    Inherits NetworkMessage
    Public Property ProtocolID As Integer
    Private _isInitialized As Boolean = False

    Public statedElement As StatedElement
End Class
