Public Class GameRolePlayArenaRegistrationStatusMessage
        Inherits NetworkMessage

        Public Property ProtocolID As Integer
        Private _isInitialized As Boolean

        ''' <summary>
        ''' registered, steep and battleMode are independent fields; nothing here keeps them
        ''' consistent.
        ''' </summary>
        Public registered As Boolean

        Public steep As UInteger

        Public battleMode As UInteger

    End Class
