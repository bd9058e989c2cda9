''' <summary>
''' House record read in this order: variable-length house and model ids, two signed shorts for
''' world coordinates, a double for the map id, then a variable-length sub-area id.
''' </summary>
Public Class AccountHouseInformations
    Inherits NetworkType

    Public Property ProtocolID As Integer
    Public houseId As UInteger
    Public modelId As UInteger
    Public worldX As Integer
    Public worldY As Integer
    Public mapId As Integer
    Public subAreaId As UInteger

    Sub New()
    End Sub

    Public Overridable Sub Init()
    End Sub

    Public Overridable Sub Deserialize(ByVal reader As BigEndianReader)
        Me.deserializeAs_AccountHouseInformations(reader)
    End Sub

    Public Overridable Sub deserializeAs_AccountHouseInformations(ByVal reader As BigEndianReader)
        Me.houseId = reader.ReadVarUhInt
        Me.modelId = reader.ReadVarUhShort
        Me.worldX = reader.ReadShort
        Me.worldY = reader.ReadShort
        ' The double is narrowed to the Integer mapId using round-half-to-even, so 2.5 becomes 2.
        Me.mapId = reader.ReadDouble
        Me.subAreaId = reader.ReadVarUhShort
    End Sub
End Class
