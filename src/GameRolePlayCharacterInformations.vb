''' <summary>
''' Humanoid information extended with alignmentInfos; its Shadows ProtocolID hides the one
''' inherited from the humanoid base.
''' </summary>
Public Class GameRolePlayCharacterInformations
        Inherits GameRolePlayHumanoidInformations

        Public Shadows Property ProtocolID As Integer

        Public alignmentInfos As ActorAlignmentInformations

    End Class
