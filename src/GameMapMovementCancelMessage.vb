''' <summary>
''' Message carrying one unsigned cellId plus a settable ProtocolID.
''' </summary>
Public Class GameMapMovementCancelMessage
        Inherits NetworkMessage

        Public Property ProtocolID As Integer
        Private _isInitialized As Boolean

        Public cellId As UInteger

    End Class
