Public Class CharacterCreationResultMessage
    Inherits NetworkMessage

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean
    ''' <summary>
    ''' result is an unsigned code, and its values are not interpreted here.
    ''' </summary>
    Public result As UInt32
End Class
