Public Class CharacterMinimalGuildInformations
    Inherits CharacterMinimalPlusLookInformations

    Public Property ProtocolID As Integer


    ''' <summary>
    ''' guild is a reference and stays Nothing until it is assigned.
    ''' </summary>
    Public guild As BasicGuildInformations
End Class
