''' <summary>
''' Declares no members, so everything it has comes from NetworkType.
''' </summary>
Public Class AbstractCharacterInformation
    Inherits NetworkType
End Class
