''' <summary>
''' Message holding a Double delayedCharacterId, an unsigned delayTypeId and a Double delayEndTime;
''' the delayed object-use message derives from it.
''' </summary>
Public Class GameRolePlayDelayedActionMessage
        Inherits NetworkMessage

        Public Property ProtocolID As Integer
        Private _isInitialized As Boolean

        Public delayedCharacterId As Double

        Public delayTypeId As UInteger

        Public delayEndTime As Double

    End Class
