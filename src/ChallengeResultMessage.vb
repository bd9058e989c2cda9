Public Class ChallengeResultMessage
    Inherits NetworkMessage

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean
    Public challengeId As UInt32
    ''' <summary>
    ''' Defaults to False, so an unset result reads as a failure.
    ''' </summary>
    Public success As Boolean
End Class
