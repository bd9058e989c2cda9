Public Class BulletinMessage

    Inherits SocialNoticeMessage

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean
    ''' <summary>
    ''' Unsigned 32-bit, so it cannot hold negatives or values above 4294967295.
    ''' </summary>
    Public lastNotifiedTimestamp As UInt32
End Class
