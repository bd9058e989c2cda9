Public Class TaxCollectorInformations
    Inherits NetworkType
    Public Property ProtocolID As Integer
    Public uniqueId As Integer
    Public firtNameId As UInteger
    Public lastNameId As UInteger
    Public additionalInfos As AdditionalTaxCollectorInformations
    Public worldX As Integer
    Public worldY As Integer
    Public subAreaId As UInteger
    Public state As UInteger
    Public look As EntityLook
    ''' <summary>
    ''' complements is typed as the base class; use TypeOf to tell its kinds apart, because
    ''' ProtocolID read through it returns the base property.
    ''' </summary>
    Public complements As List(Of TaxCollectorComplementaryInformations)
End Class
