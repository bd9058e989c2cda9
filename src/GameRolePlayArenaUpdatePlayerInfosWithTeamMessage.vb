Public Class GameRolePlayArenaUpdatePlayerInfosWithTeamMessage
        Inherits GameRolePlayArenaUpdatePlayerInfosMessage

        ''' <summary>
        ''' Shadows: through a GameRolePlayArenaUpdatePlayerInfosMessage reference, the base
        ''' ProtocolID is read instead.
        ''' </summary>
        Public Shadows Property ProtocolID As Integer
        Private _isInitialized As Boolean

        Public team As ArenaRankInfos

    End Class
