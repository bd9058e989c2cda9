Public Class GameRolePlayArenaRegistrationStatusMessage
        Inherits NetworkMessage

        Public Property ProtocolID As Integer
        Private _isInitialized As Boolean

        ''' <summary>
        ''' registered, step and battleMode are independent fields; nothing here keeps them
        ''' consistent.
        ''' </summary>
        Public registered As Boolean

        Public [step] As UInteger

        Public battleMode As UInteger

    End Class
