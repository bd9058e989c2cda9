''' <summary>
''' NPC information extended with a GameRolePlayNpcQuestFlag, which stays Nothing until set.
''' </summary>
Public Class GameRolePlayNpcWithQuestInformations
        Inherits GameRolePlayNpcInformations

        Public Shadows Property ProtocolID As Integer

        Public questFlag As GameRolePlayNpcQuestFlag

    End Class
