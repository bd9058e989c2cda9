''' <summary>
''' Message pairing an unsigned state value with an unsigned phenixMapId, plus ProtocolID.
''' </summary>
Public Class GameRolePlayPlayerLifeStatusMessage
        Inherits NetworkMessage

        Public Property ProtocolID As Integer
        Private _isInitialized As Boolean

        Public state As UInteger

        Public phenixMapId As UInteger

    End Class
