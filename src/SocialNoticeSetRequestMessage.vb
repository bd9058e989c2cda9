Public Class SocialNoticeSetRequestMessage
    Inherits NetworkMessage
End Class
