Public Class BasicGuildInformations
Inherits AbstractSocialGroupInfos


Public Property ProtocolID As Integer

Public guildId As UInteger
Public guildName As String
Public guildLevel As UInteger


End Class
