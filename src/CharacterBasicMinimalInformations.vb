Public Class CharacterBasicMinimalInformations
    Inherits AbstractCharacterInformation

    Public Property ProtocolID As Integer


    ''' <summary>
    ''' name starts as Nothing, not an empty string, until it is assigned.
    ''' </summary>
    Public name As String
End Class
