''' <summary>
''' Network message holding a Double id and an unsigned waitTime; the resume message derives from it
''' and inherits both fields.
''' </summary>
Public Class GameFightTurnStartMessage
        Inherits NetworkMessage

        Public Property ProtocolID As Integer
        Private _isInitialized As Boolean

        Public id As Double
        Public waitTime As UInteger

    End Class
