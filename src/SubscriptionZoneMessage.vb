''' <summary>
''' Network message carrying a single active flag for the subscription zone.
''' </summary>
Public Class SubscriptionZoneMessage
    Inherits NetworkMessage
    Public Property ProtocolID As Integer
    Private _isInitialized As Boolean = False

    Public active As Boolean
End Class
