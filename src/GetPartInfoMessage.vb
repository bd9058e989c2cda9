''' <summary>
''' Message carrying a string id plus a settable ProtocolID.
''' </summary>
Public Class GetPartInfoMessage
        Inherits NetworkMessage

        Public Property ProtocolID As Integer
        Private _isInitialized As Boolean

        Public id As String

    End Class
