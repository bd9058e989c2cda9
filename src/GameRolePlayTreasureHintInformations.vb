''' <summary>
''' Actor information adding only an unsigned npcId to the actor base.
''' </summary>
Public Class GameRolePlayTreasureHintInformations
        Inherits GameRolePlayActorInformations

        Public Shadows Property ProtocolID As Integer

        Public npcId As UInteger

    End Class
