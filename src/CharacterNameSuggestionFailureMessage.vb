Public Class CharacterNameSuggestionFailureMessage
    Inherits NetworkMessage

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean
    ''' <summary>
    ''' reason is an unsigned code that this class does not interpret.
    ''' </summary>
    Public reason As UInt32
End Class
