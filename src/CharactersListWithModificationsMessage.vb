Public Class CharactersListWithModificationsMessage
    Inherits CharactersListMessage

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean
    Public charactersToRecolor As List(Of CharacterToRecolorInformation)
    ''' <summary>
    ''' charactersToRename and unusableCharacters hold Integer ids, unlike the Double characterId
    ''' used elsewhere.
    ''' </summary>
    Public charactersToRename As List(Of Integer)
    Public unusableCharacters As List(Of Integer)
    Public charactersToRelook As List(Of CharacterToRelookInformation)
End Class
