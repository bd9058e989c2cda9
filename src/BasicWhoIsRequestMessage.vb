''' <summary>
''' Message carrying a search string and a verbose flag.
''' </summary>
Public Class BasicWhoIsRequestMessage
Inherits NetworkMessage


Public Property ProtocolID As Integer

Private _isInitialized As Boolean = False
Public verbose As Boolean
Public search As String


End Class
