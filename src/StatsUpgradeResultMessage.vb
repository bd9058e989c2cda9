''' <summary>
''' Network message with a signed result code and an unsigned boost count.
''' </summary>
Public Class StatsUpgradeResultMessage
    Inherits NetworkMessage
    Public Property ProtocolID As Integer
    Private _isInitialized As Boolean = False

    Public result As Integer
    Public nbCharacBoost As UInteger
End Class
