''' <summary>
''' Extends NetworkMessage with an integer ProtocolID and a public String search field, which is
''' Nothing until assigned.
''' </summary>
Public Class BasicWhoIsNoMatchMessage
Inherits NetworkMessage


Public Property ProtocolID As Integer

Private _isInitialized As Boolean = False
Public search As String


End Class
