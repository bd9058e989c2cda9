Public Class ChallengeTargetUpdateMessage
    Inherits NetworkMessage

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean
    ''' <summary>
    ''' challengeId is UInt32, the same type as in ChallengeInfoMessage and ChallengeResultMessage.
    ''' </summary>
    Public challengeId As UInt32
    Public targetId As Double
End Class
