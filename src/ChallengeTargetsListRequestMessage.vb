Public Class ChallengeTargetsListRequestMessage
    Inherits NetworkMessage

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean
    ''' <summary>
    ''' Same UInt32 challengeId type as the other challenge messages.
    ''' </summary>
    Public challengeId As UInt32
End Class
