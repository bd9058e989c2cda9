''' <summary>
''' Actor information with an unsigned npcId, a Boolean sex and an unsigned specialArtworkId; the
''' quest variant derives from it.
''' </summary>
Public Class GameRolePlayNpcInformations
        Inherits GameRolePlayActorInformations

        Public Shadows Property ProtocolID As Integer

        Public npcId As UInteger

        Public sex As Boolean

        Public specialArtworkId As UInteger

    End Class
