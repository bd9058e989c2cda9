Public Class CharacterSelectionMessage
    Inherits NetworkMessage

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean
    ''' <summary>
    ''' Subclasses inherit this CharacterId and do not redeclare it.
    ''' </summary>
    Public CharacterId As Double
End Class
