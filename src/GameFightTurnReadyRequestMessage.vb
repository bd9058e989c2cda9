''' <summary>
''' Network message carrying a single Double id plus a settable ProtocolID.
''' </summary>
Public Class GameFightTurnReadyRequestMessage
        Inherits NetworkMessage

        Public Property ProtocolID As Integer
        Private _isInitialized As Boolean

        Public id As Double

    End Class
