Public Class CharacterDeletionErrorMessage
    Inherits NetworkMessage

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean
    ''' <summary>
    ''' reason is a raw UInt32, and this class maps it to no text.
    ''' </summary>
    Public reason As UInt32
End Class
