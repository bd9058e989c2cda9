Public Class ChangeMapMessage
    Inherits NetworkMessage

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean
    ''' <summary>
    ''' mapId is UInt32, so values above 4294967295 cannot be held.
    ''' </summary>
    Public mapId As UInt32
End Class
