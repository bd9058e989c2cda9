Public Class CharacterToRelookInformation
    Inherits AbstractCharacterToRefurbishInformation

    ''' <summary>
    ''' Same shape as CharacterToRecolorInformation, but the two types are not interchangeable.
    ''' </summary>
    Public Property ProtocolID As Integer
End Class
