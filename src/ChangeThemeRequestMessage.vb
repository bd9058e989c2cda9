Public Class ChangeThemeRequestMessage
    Inherits NetworkMessage

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean
    ''' <summary>
    ''' theme is a signed Integer, unlike the unsigned ids elsewhere, so negatives are accepted.
    ''' </summary>
    Public theme As Integer
End Class
