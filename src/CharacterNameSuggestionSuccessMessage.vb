Public Class CharacterNameSuggestionSuccessMessage
    Inherits NetworkMessage

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean
    ''' <summary>
    ''' suggestion is Nothing until assigned, so check it before calling string methods.
    ''' </summary>
    Public suggestion As String
End Class
