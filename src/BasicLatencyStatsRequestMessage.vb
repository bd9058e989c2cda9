''' <summary>
''' A NetworkMessage subtype whose only own member is a settable integer ProtocolID property.
''' </summary>
Public Class BasicLatencyStatsRequestMessage
Inherits NetworkMessage


Public Property ProtocolID As Integer


End Class
