''' <summary>
''' Network message with only a protocol id and no payload fields.
''' </summary>
Public Class StopToListenRunningFightRequestMessage
    Inherits NetworkMessage
    Public Property ProtocolID As Integer
End Class
