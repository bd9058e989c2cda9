''' <summary>
''' Sibling of CharacterMinimalGuildInformations, and both extend
''' CharacterMinimalPlusLookInformations directly.
''' </summary>
Public Class CharacterMinimalPlusLookAndGradeInformations
    Inherits CharacterMinimalPlusLookInformations

    Public Property ProtocolID As Integer


    Public grade As UInt32
End Class
