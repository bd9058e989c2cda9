''' <summary>
''' A NetworkMessage subtype holding an integer ProtocolID and a public Boolean quiet field, False
''' until set.
''' </summary>
Public Class BasicPingMessage
Inherits NetworkMessage


Public Property ProtocolID As Integer

Private _isInitialized As Boolean = False
Public quiet As Boolean


End Class
