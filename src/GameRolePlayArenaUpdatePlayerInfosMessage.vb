''' <summary>
''' Message carrying one ArenaRankInfos value in solo; a derived message adds a team entry.
''' </summary>
Public Class GameRolePlayArenaUpdatePlayerInfosMessage
        Inherits NetworkMessage

        Public Property ProtocolID As Integer
        Private _isInitialized As Boolean

        Public solo As ArenaRankInfos

    End Class
