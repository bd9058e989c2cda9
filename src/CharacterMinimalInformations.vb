Public Class CharacterMinimalInformations
    Inherits CharacterBasicMinimalInformations

    ''' <summary>
    ''' Hides the ProtocolID of CharacterBasicMinimalInformations when accessed through this type.
    ''' </summary>
    Public Property ProtocolID As Integer


    Public level As UInt32
End Class
