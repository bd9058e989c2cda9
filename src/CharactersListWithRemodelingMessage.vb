Public Class CharactersListWithRemodelingMessage
    Inherits CharactersListMessage

    ''' <summary>
    ''' Hides CharactersListMessage.ProtocolID when accessed through this type.
    ''' </summary>
    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean
    Public charactersToRemodel As List(Of CharacterToRemodelInformations)
End Class
