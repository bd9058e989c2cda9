Public Class ChallengeFightJoinRefusedMessage
    Inherits NetworkMessage

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean
    ''' <summary>
    ''' Ids held as Double stay exact as whole numbers only up to 2^53.
    ''' </summary>
    Public playerId As Double
    Public reason As Integer
End Class
