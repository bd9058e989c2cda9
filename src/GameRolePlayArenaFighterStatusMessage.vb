''' <summary>
''' Message with signed Integer fightId and playerId plus a Boolean accepted flag.
''' </summary>
Public Class GameRolePlayArenaFighterStatusMessage
        Inherits NetworkMessage

        Public Property ProtocolID As Integer
        Private _isInitialized As Boolean

        Public fightId As Integer

        Public playerId As Integer

        Public accepted As Boolean

    End Class
