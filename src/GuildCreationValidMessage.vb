''' <summary>
''' Message pairing a guildName string with a GuildEmblem value, plus ProtocolID.
''' </summary>
Public Class GuildCreationValidMessage
        Inherits NetworkMessage

        Public Property ProtocolID As Integer
        Private _isInitialized As Boolean

        Public guildName As String

        Public guildEmblem As GuildEmblem

    End Class
