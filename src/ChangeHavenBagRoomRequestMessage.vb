Public Class ChangeHavenBagRoomRequestMessage
    Inherits NetworkMessage

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean
    ''' <summary>
    ''' roomId is unsigned 32-bit, so negative room numbers cannot be stored.
    ''' </summary>
    Public roomId As UInt32
End Class
