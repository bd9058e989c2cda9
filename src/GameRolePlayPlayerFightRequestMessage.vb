''' <summary>
''' Message carrying a Double targetId, a signed Integer targetCellId and a Boolean friendly flag.
''' </summary>
Public Class GameRolePlayPlayerFightRequestMessage
        Inherits NetworkMessage

        Public Property ProtocolID As Integer
        Private _isInitialized As Boolean

        Public targetId As Double

        Public targetCellId As Integer

        Public friendly As Boolean

    End Class
