''' <summary>
''' Declares no members, so everything it has comes from NetworkType.
''' </summary>
Public Class AbstractCharacterToRefurbishInformation
    Inherits NetworkType
End Class
