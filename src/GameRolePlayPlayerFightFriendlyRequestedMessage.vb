''' <summary>
''' Message with an unsigned fightId, unlike the signed fightId of the answer messages, plus Double
''' sourceId and targetId.
''' </summary>
Public Class GameRolePlayPlayerFightFriendlyRequestedMessage
        Inherits NetworkMessage

        Public Property ProtocolID As Integer
        Private _isInitialized As Boolean

        Public fightId As UInteger

        Public sourceId As Double

        Public targetId As Double

    End Class
