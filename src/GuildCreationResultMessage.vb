''' <summary>
''' Message carrying a single unsigned result value plus a settable ProtocolID.
''' </summary>
Public Class GuildCreationResultMessage
        Inherits NetworkMessage

        Public Property ProtocolID As Integer
        Private _isInitialized As Boolean

        Public result As UInteger

    End Class
