Public Class GuildInformations
    Inherits BasicGuildInformations
End Class
