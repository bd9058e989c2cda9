Public Class GameRolePlayArenaUpdateePlayerInfosWithTeamMessage
        Inherits GameRolePlayArenaUpdateePlayerInfosMessage

        ''' <summary>
        ''' Shadows: through a GameRolePlayArenaUpdateePlayerInfosMessage reference, the base
        ''' ProtocolID is read instead.
        ''' </summary>
        Public Shadows Property ProtocolID As Integer
        Private _isInitialized As Boolean

        Public team As ArenaRankInfos

    End Class
