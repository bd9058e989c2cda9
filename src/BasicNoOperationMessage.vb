''' <summary>
''' Inherits NetworkMessage and adds just an integer ProtocolID property, carrying no other data.
''' </summary>
Public Class BasicNoOperationMessage
Inherits NetworkMessage


Public Property ProtocolID As Integer


End Class
