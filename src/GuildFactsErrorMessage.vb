''' <summary>
''' Message carrying a single unsigned guildId plus a settable ProtocolID.
''' </summary>
Public Class GuildFactsErrorMessage
        Inherits NetworkMessage

        Public Property ProtocolID As Integer
        Private _isInitialized As Boolean

        Public guildId As UInteger

    End Class
