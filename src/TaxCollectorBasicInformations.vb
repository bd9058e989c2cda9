''' <summary>
''' Network type placing a tax collector: two name ids, world X and Y, map id and sub-area id.
''' </summary>
Public Class TaxCollectorBasicInformations
    Inherits NetworkType
    Public Property ProtocolID As Integer
    Public firstNameId As UInteger
    Public lastNameId As UInteger
    Public worldX As Integer
    Public worldY As Integer
    Public mapId As Integer
    Public subAreaId As UInteger
End Class
