''' <summary>
''' Extends the turn-start message with an unsigned remainingTime; its Shadows ProtocolID hides the
''' inherited one when read through this type.
''' </summary>
Public Class GameFightTurnResumeMessage
        Inherits GameFightTurnStartMessage

        Public Shadows Property ProtocolID As Integer
        Private _isInitialized As Boolean

        Public remainingTime As UInteger

    End Class
