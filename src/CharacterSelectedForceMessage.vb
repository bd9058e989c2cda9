Public Class CharacterSelectedForceMessage
    Inherits NetworkMessage

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean
    ''' <summary>
    ''' Integer here but Double in CharacterSelectionMessage, so casting larger Double ids throws
    ''' OverflowException.
    ''' </summary>
    Public CharacterId As Integer
End Class
