Public Class CharacterFirstSelectionMessage
    Inherits CharacterSelectionMessage

    ''' <summary>
    ''' Redeclared here, so it hides CharacterSelectionMessage.ProtocolID for this type.
    ''' </summary>
    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean
    Public doTutorial As Boolean
End Class
