''' <summary>
''' Network message placing an attacked tax collector by name ids, world coordinates, map and
''' sub-area, plus its guild.
''' </summary>
Public Class TaxCollectorAttackedMessage
    Inherits NetworkMessage
    Public Property ProtocolID As Integer
    Private _isInitialized As Boolean = False

    Public firstNameId As UInteger
    Public lastNameId As UInteger
    Public worldX As Integer
    Public worldY As Integer
    Public mapId As Integer
    Public subAreaId As UInteger
    Public guild As BasicGuildInformations
End Class
