Public Class CharacterDeletionRequestMessage
    Inherits NetworkMessage

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean
    Public characterId As Double
    ''' <summary>
    ''' Holds the hash string as given, and nothing here computes or checks it.
    ''' </summary>
    Public secretAnswerHash As String
End Class
