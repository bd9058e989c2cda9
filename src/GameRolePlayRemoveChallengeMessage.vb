''' <summary>
''' Message carrying a single signed Integer fightId plus a settable ProtocolID.
''' </summary>
Public Class GameRolePlayRemoveChallengeMessage
        Inherits NetworkMessage

        Public Property ProtocolID As Integer
        Private _isInitialized As Boolean

        Public fightId As Integer

    End Class
