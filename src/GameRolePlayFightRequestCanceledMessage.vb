''' <summary>
''' Message carrying a signed Integer fightId plus Double sourceId and targetId identifiers.
''' </summary>
Public Class GameRolePlayFightRequestCanceledMessage
        Inherits NetworkMessage

        Public Property ProtocolID As Integer
        Private _isInitialized As Boolean

        Public fightId As Integer

        Public sourceId As Double

        Public targetId As Double

    End Class
