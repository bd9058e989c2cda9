''' <summary>
''' Message carrying a single Boolean active flag plus a settable ProtocolID.
''' </summary>
Public Class GuestModeMessage
        Inherits NetworkMessage

        Public Property ProtocolID As Integer
        Private _isInitialized As Boolean

        Public active As Boolean

    End Class
