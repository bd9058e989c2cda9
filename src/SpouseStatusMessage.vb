''' <summary>
''' Network message carrying a single flag telling whether a spouse exists.
''' </summary>
Public Class SpouseStatusMessage
    Inherits NetworkMessage
    Public Property ProtocolID As Integer
    Private _isInitialized As Boolean = False

    Public hasSpouse As Boolean
End Class
