''' <summary>
''' Message pairing a signed Integer fightId with a Boolean accept answer, plus ProtocolID.
''' </summary>
Public Class GameRolePlayPlayerFightFriendlyAnswerMessage
        Inherits NetworkMessage

        Public Property ProtocolID As Integer
        Private _isInitialized As Boolean

        Public fightId As Integer

        Public accept As Boolean

    End Class
