''' <summary>
''' Message holding a calendar day, month and year as unsigned integers.
''' </summary>
Public Class BasicDateMessage
Inherits NetworkMessage


Public Property ProtocolID As Integer

Private _isInitialized As Boolean = False
Public day As UInteger
Public month As UInteger
Public year As UInteger


End Class
