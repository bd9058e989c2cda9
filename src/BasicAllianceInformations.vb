Public Class BasicAllianceInformations
    Inherits AbstractSocialGroupInfos
End Class
