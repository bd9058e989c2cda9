''' <summary>
''' SocialNoticeSetErrorMessage subtype that adds only its own ProtocolID and no payload.
''' </summary>
Public Class GuildBulletinSetErrorMessage
        Inherits SocialNoticeSetErrorMessage

        Public Property ProtocolID As Integer
        Private _isInitialized As Boolean

    End Class
