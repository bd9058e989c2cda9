Public Class CharacterMinimalAllianceInformations
    Inherits CharacterMinimalGuildInformations

    ''' <summary>
    ''' Hides CharacterMinimalGuildInformations.ProtocolID when accessed through this type.
    ''' </summary>
    Public Property ProtocolID As Integer


    Public alliance As BasicAllianceInformations
End Class
