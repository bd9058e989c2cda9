Public Class CharacterToRecolorInformation
    Inherits AbstractCharacterToRefurbishInformation

    ''' <summary>
    ''' Only ProtocolID is declared, so all other data comes from
    ''' AbstractCharacterToRefurbishInformation.
    ''' </summary>
    Public Property ProtocolID As Integer
End Class
