Public Class CharacterReplayRequestMessage
    Inherits NetworkMessage

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean
    ''' <summary>
    ''' characterId is Double, matching CharacterSelectionMessage and
    ''' CharacterDeletionRequestMessage.
    ''' </summary>
    Public characterId As Double
End Class
