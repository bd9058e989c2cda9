Public Class CharacterRemodelingInformation
    Inherits AbstractCharacterInformation

    Public Property ProtocolID As Integer


    Public name As String
    ''' <summary>
    ''' Same name, breed, sex, cosmeticId and colors types as CharacterCreationRequestMessage.
    ''' </summary>
    Public breed As Integer
    Public sex As Boolean
    Public cosmeticId As UInt32
    Public colors As List(Of Integer)
End Class
