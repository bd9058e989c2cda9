''' <summary>
''' Message carrying one GameRolePlayActorInformations, which may hold any derived information type.
''' </summary>
Public Class GameRolePlayShowActorMessage
        Inherits NetworkMessage

        Public Property ProtocolID As Integer
        Private _isInitialized As Boolean

        Public informations As GameRolePlayActorInformations

    End Class
