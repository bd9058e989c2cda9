''' <summary>
''' Message carrying a single unsigned reason value plus a settable ProtocolID.
''' </summary>
Public Class GuestLimitationMessage
        Inherits NetworkMessage

        Public Property ProtocolID As Integer
        Private _isInitialized As Boolean

        Public reason As UInteger

    End Class
