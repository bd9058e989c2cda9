''' <summary>
''' Extends NetworkMessage with an integer ProtocolID plus public fields for a Double timeSpent and
''' an unsigned statId.
''' </summary>
Public Class BasicStatMessage
Inherits NetworkMessage


Public Property ProtocolID As Integer

Private _isInitialized As Boolean = False
Public timeSpent As Double
Public statId As UInteger


End Class
