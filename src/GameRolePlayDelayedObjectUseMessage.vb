''' <summary>
''' Delayed-action message extended with an unsigned objectGID; its Shadows ProtocolID hides the
''' base value through this type.
''' </summary>
Public Class GameRolePlayDelayedObjectUseMessage
        Inherits GameRolePlayDelayedActionMessage

        Public Shadows Property ProtocolID As Integer
        Private _isInitialized As Boolean

        Public objectGID As UInteger

    End Class
