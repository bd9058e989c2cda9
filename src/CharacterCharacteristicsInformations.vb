Public Class CharacterCharacteristicsInformations
    Inherits NetworkType
End Class
