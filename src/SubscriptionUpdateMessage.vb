''' <summary>
''' Network message carrying one subscription timestamp, stored as a Double.
''' </summary>
Public Class SubscriptionUpdateMessage
    Inherits NetworkMessage
    Public Property ProtocolID As Integer
    Private _isInitialized As Boolean = False

    Public timestamp As Double
End Class
