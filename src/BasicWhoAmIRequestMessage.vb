''' <summary>
''' A NetworkMessage subtype carrying an integer ProtocolID and a public Boolean verbose field,
''' False until set.
''' </summary>
Public Class BasicWhoAmIRequestMessage
Inherits NetworkMessage


Public Property ProtocolID As Integer

Private _isInitialized As Boolean = False
Public verbose As Boolean


End Class
