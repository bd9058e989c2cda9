''' <summary>
''' Network type pairing a collector id with the ally and enemy character lists of its fight.
''' </summary>
Public Class TaxCollectorFightersInformation
    Inherits NetworkType
    Public Property ProtocolID As Integer
    Public collectorId As Integer
    Public allyCharactersInformations As List(Of CharacterMinimalPlusLookInformations)
    Public enemyCharactersInformations As List(Of CharacterMinimalPlusLookInformations)

End Class
