Public Class CharacterBaseInformations
    Inherits CharacterMinimalPlusLookInformations


    ''' <summary>
    ''' Hides the base ProtocolID, so a base-typed reference reads the base value.
    ''' </summary>
    Public Property ProtocolID As Integer


    Public breed As Integer
    Public sex As Boolean
End Class
