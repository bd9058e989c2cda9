Public Class CharacterLevelUpInformationMessage
    Inherits CharacterLevelUpMessage

    Public Property ProtocolID As Integer

    ''' <summary>
    ''' Separate from the base _isInitialized field, so each class tracks its own.
    ''' </summary>
    Private _isInitialized As Boolean
    Public name As String
    Public CharacterId As Double
End Class
