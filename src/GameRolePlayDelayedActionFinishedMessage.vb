''' <summary>
''' Message pairing a Double delayedCharacterId with an unsigned delayTypeId, plus ProtocolID.
''' </summary>
Public Class GameRolePlayDelayedActionFinishedMessage
        Inherits NetworkMessage

        Public Property ProtocolID As Integer
        Private _isInitialized As Boolean

        Public delayedCharacterId As Double

        Public delayTypeId As UInteger

    End Class
