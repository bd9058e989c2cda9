Public Class CharacterMinimalPlusLookInformations
    Inherits CharacterMinimalInformations

    ''' <summary>
    ''' Redeclared, so base-typed references still read CharacterMinimalInformations.ProtocolID.
    ''' </summary>
    Public Property ProtocolID As Integer


    Public entityLook As EntityLook
End Class
