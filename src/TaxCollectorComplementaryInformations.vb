''' <summary>
''' This class declares no fields of its own; TaxCollectorGuildInformations and
''' TaxCollectorLootInformations extend it.
''' </summary>
Public Class TaxCollectorComplementaryInformations
    Inherits NetworkType
    Public Property ProtocolID As Integer
End Class
