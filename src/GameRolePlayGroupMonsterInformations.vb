''' <summary>
''' Actor information with an untyped Infos Object that readers must cast, plus creationTime,
''' ageBonusRate, lootShare, alignmentSide and three Boolean flags; the wave variant derives from
''' it.
''' </summary>
Public Class GameRolePlayGroupMonsterInformations
        Inherits GameRolePlayActorInformations

        Public Shadows Property ProtocolID As Integer

        Public Infos As Object
        Public creationTime As Double
        Public ageBonusRate As UInteger
        Public lootShare As Integer
        Public alignmentSide As Integer
        Public keyRingBonus As Boolean
        Public hasHardcoreDrop As Boolean
        Public hasAVARewardToken As Boolean

    End Class
