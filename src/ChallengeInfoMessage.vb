Public Class ChallengeInfoMessage
    Inherits NetworkMessage

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean
    Public challengeId As UInt32
    Public targetId As Double
    ''' <summary>
    ''' Bonuses are unsigned, and converting a negative value into them throws OverflowException.
    ''' </summary>
    Public xpBonus As UInt32
    Public dropBonus As UInt32
End Class
