''' <summary>
''' Network message carrying only a protocol ID and one quiet flag.
''' </summary>
Public Class BasicPongMessage
Inherits NetworkMessage


Public Property ProtocolID As Integer

Private _isInitialized As Boolean = False
Public quiet As Boolean


End Class
