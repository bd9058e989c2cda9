''' <summary>
''' Network type describing a collector movement: type code, collector basics, and the acting
''' player's Double id and name.
''' </summary>
Public Class TaxCollectorMovement
    Inherits NetworkType
    Public Property ProtocolID As Integer
    Public movementType As UInteger
    Public basicInfos As TaxCollectorBasicInformations
    Public playerId As Double
    Public playerName As String
End Class
