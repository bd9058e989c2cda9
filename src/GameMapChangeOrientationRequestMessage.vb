''' <summary>
''' Message carrying a single unsigned direction value plus a settable ProtocolID.
''' </summary>
Public Class GameMapChangeOrientationRequestMessage
        Inherits NetworkMessage

        Public Property ProtocolID As Integer
        Private _isInitialized As Boolean

        Public direction As UInteger

    End Class
