Public Class CharactersListMessage
    Inherits BasicCharactersListMessage

    ''' <summary>
    ''' Subclasses redeclare ProtocolID, which hides this one in their own type.
    ''' </summary>
    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean
    Public hasStartupActions As Boolean
End Class
