Public Class BasicGuildInformations
Inherits AbstractSocialGroupInfos


Public Property ProtocolID As Integer

Public guildId As UInteger
Public guildName As String
Public guildLevel As UInteger

''' <summary>
''' The base part is read first, then the guild's own fields.
''' </summary>
Public Overrides Sub Deserialize(ByVal _param1 As BigEndianReader)
    MyBase.Deserialize(_param1)
    Me.deserializeAs_BasicGuildInformations(_param1)
End Sub

Public Overridable Sub deserializeAs_BasicGuildInformations(ByVal _param1 As BigEndianReader)
    Me.guildId = _param1.ReadVarUhInt
    Me.guildName = _param1.ReadUTF
    Me.guildLevel = _param1.ReadByte
End Sub


End Class
