''' <summary>
''' Humanoid information extended with an unsigned monsterId and a signed Integer powerLevel.
''' </summary>
Public Class GameRolePlayMutantInformations
        Inherits GameRolePlayHumanoidInformations

        Public Shadows Property ProtocolID As Integer

        Public monsterId As UInteger

        Public powerLevel As Integer

    End Class
