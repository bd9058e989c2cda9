Public Class BasicGuildInformations
Inherits AbstractSocialGroupInfos


Public Property ProtocolID As Integer

Public guildId As UInteger
Public guildName As String
Public guildLevel As UInteger

''' <summary>
''' The base part is read first, then the guild's own fields.
''' </summary>
Public Overrides Sub Deserialize(ByVal reader As BigEndianReader)
    MyBase.Deserialize(reader)
    Me.deserializeAs_BasicGuildInformations(reader)
End Sub

Public Overridable Sub deserializeAs_BasicGuildInformations(ByVal reader As BigEndianReader)
    Me.guildId = reader.ReadVarUhInt
    Me.guildName = reader.ReadUTF
    Me.guildLevel = reader.ReadByte
End Sub


End Class
