''' <summary>
''' SocialNoticeSetRequestMessage subtype adding a content string and a Boolean notifyMembers flag.
''' </summary>
Public Class GuildBulletinSetRequestMessage
        Inherits SocialNoticeSetRequestMessage

        Public Property ProtocolID As Integer
        Private _isInitialized As Boolean

        Public content As String

        Public notifyMembers As Boolean

    End Class
