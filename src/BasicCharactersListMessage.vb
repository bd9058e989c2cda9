Public Class BasicCharactersListMessage
    Inherits NetworkMessage
End Class
