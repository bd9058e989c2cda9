''' <summary>
''' Network message naming an unsigned stat id and the boost points to spend.
''' </summary>
Public Class StatsUpgradeRequestMessage
    Inherits NetworkMessage
    Public Property ProtocolID As Integer
    Private _isInitialized As Boolean = False

    Public statId As UInteger
    Public boostPoint As UInteger
End Class
