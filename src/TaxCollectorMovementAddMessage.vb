''' <summary>
''' Network message whose informations payload is typed Object and needs a cast.
''' </summary>
Public Class TaxCollectorMovementAddMessage
    Inherits NetworkMessage
    Public Property ProtocolID As Integer
    Private _isInitialized As Boolean = False

    Public informations As Object
End Class
