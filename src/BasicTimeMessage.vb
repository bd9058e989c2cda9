''' <summary>
''' Message carrying a Double timestamp and an Integer timezone offset.
''' </summary>
Public Class BasicTimeMessage
Inherits NetworkMessage


Public Property ProtocolID As Integer

Private _isInitialized As Boolean = False
Public timestamp As Double
Public timezoneOffset As Integer


End Class
