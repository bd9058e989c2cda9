''' <summary>
''' Message holding a signed Integer cellX and cellY pair, so negative coordinates can be stored.
''' </summary>
Public Class GameMapNoMovementMessage
        Inherits NetworkMessage

        Public Property ProtocolID As Integer
        Private _isInitialized As Boolean

        Public cellX As Integer

        Public cellY As Integer

    End Class
