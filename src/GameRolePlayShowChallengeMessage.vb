''' <summary>
''' Message carrying a single FightCommonInformations value in commonsInfos, plus ProtocolID.
''' </summary>
Public Class GameRolePlayShowChallengeMessage
        Inherits NetworkMessage

        Public Property ProtocolID As Integer
        Private _isInitialized As Boolean

        Public commonsInfos As FightCommonInformations

    End Class
