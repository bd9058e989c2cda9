''' <summary>
''' Show-actor message extended with an unsigned actorEventId; its Shadows ProtocolID hides the base
''' value.
''' </summary>
Public Class GameRolePlayShowActorWithEventMessage
        Inherits GameRolePlayShowActorMessage

        Public Shadows Property ProtocolID As Integer
        Private _isInitialized As Boolean

        Public actorEventId As UInteger

    End Class
