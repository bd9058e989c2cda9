''' <summary>
''' Message carrying latency, sample count and a max value as unsigned integers.
''' </summary>
Public Class BasicLatencyStatsMessage
Inherits NetworkMessage


Public Property ProtocolID As Integer

Private _isInitialized As Boolean = False
Public latency As UInteger
Public sampleCount As UInteger
Public max As UInteger


End Class
