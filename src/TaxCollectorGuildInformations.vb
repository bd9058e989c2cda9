Public Class TaxCollectorGuildInformations
    Inherits TaxCollectorComplementaryInformations
    ''' <summary>
    ''' Shadows hides the base ProtocolID, so reading through a
    ''' TaxCollectorComplementaryInformations reference gets the base property.
    ''' </summary>
    Public Shadows Property ProtocolID As Integer
    Public guild As BasicGuildInformations

End Class
