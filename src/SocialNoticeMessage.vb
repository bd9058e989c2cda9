Public Class SocialNoticeMessage
    Inherits NetworkMessage
End Class
