''' <summary>
''' Message combining a signed fightId, Double sourceId and targetId, and a Boolean accept; nothing
''' here checks the two ids against each other.
''' </summary>
Public Class GameRolePlayPlayerFightFriendlyAnsweredMessage
        Inherits NetworkMessage

        Public Property ProtocolID As Integer
        Private _isInitialized As Boolean

        Public fightId As Integer

        Public sourceId As Double

        Public targetId As Double

        Public accept As Boolean

    End Class
