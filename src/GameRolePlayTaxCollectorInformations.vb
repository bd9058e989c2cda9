''' <summary>
''' Actor information with an untyped identification Object that readers must cast, an unsigned
''' guildLevel and a signed taxCollectorAttack.
''' </summary>
Public Class GameRolePlayTaxCollectorInformations
        Inherits GameRolePlayActorInformations

        Public Shadows Property ProtocolID As Integer

        Public identification As Object

        Public guildLevel As UInteger

        Public taxCollectorAttack As Integer

    End Class
