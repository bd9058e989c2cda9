Public Class SocialNoticeSetErrorMessage
    Inherits NetworkMessage
End Class
