''' <summary>
''' Network message whose only payload is the Boolean isReady, plus a settable ProtocolID.
''' </summary>
Public Class GameFightTurnReadyMessage
        Inherits NetworkMessage

        Public Property ProtocolID As Integer
        Private _isInitialized As Boolean

        Public isReady As Boolean

    End Class
