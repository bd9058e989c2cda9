''' <summary>
''' Network message carrying one unsigned reason code for a subscription limit.
''' </summary>
Public Class SubscriptionLimitationMessage
    Inherits NetworkMessage
    Public Property ProtocolID As Integer
    Private _isInitialized As Boolean = False

    Public reason As UInteger
End Class
