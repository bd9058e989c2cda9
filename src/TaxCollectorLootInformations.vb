Public Class TaxCollectorLootInformations
    Inherits TaxCollectorComplementaryInformations
    ''' <summary>
    ''' Shadows hides the base ProtocolID, so reading through a
    ''' TaxCollectorComplementaryInformations reference gets the base property.
    ''' </summary>
    Public Shadows Property ProtocolID As Integer
    Public kamas As UInteger
    Public experience As Double
    Public pods As UInteger
    Public itemsValue As UInteger
End Class
