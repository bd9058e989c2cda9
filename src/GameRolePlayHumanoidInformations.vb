''' <summary>
''' Named-actor information adding an untyped humanoidInfo Object and an unsigned accountId; the
''' character and mutant types derive from it.
''' </summary>
Public Class GameRolePlayHumanoidInformations
        Inherits GameRolePlayNamedActorInformations

        Public Shadows Property ProtocolID As Integer

        Public humanoidInfo As Object

        Public accountId As UInteger

    End Class
