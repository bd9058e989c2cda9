''' <summary>
''' Message pairing an unsigned fightId with a FightTeamInformations team object, which stays
''' Nothing until assigned.
''' </summary>
Public Class GameFightUpdateTeamMessage
        Inherits NetworkMessage

        Public Property ProtocolID As Integer
        Private _isInitialized As Boolean

        Public fightId As UInteger
        Public team As FightTeamInformations

    End Class
