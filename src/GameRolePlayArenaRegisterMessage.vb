''' <summary>
''' Message carrying a single unsigned battleMode value plus a settable ProtocolID.
''' </summary>
Public Class GameRolePlayArenaRegisterMessage
        Inherits NetworkMessage

        Public Property ProtocolID As Integer
        Private _isInitialized As Boolean

        Public battleMode As UInteger

    End Class
