''' <summary>
''' Payload-free network message that exposes only ProtocolID beyond NetworkMessage's own members.
''' </summary>
Public Class GameFightTurnStartPlayingMessage
        Inherits NetworkMessage

        Public Property ProtocolID As Integer

    End Class
