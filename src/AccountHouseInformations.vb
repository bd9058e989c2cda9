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

    Public Overridable Sub Deserialize(ByVal _param1 As BigEndianReader)
        Me.deserializeAs_AccountHouseInformations(_param1)
    End Sub

    Public Overridable Sub deserializeAs_AccountHouseInformations(ByVal _param1 As BigEndianReader)
        Me.houseId = _param1.ReadVarUhInt
        Me.modelId = _param1.ReadVarUhShort
        ' worldX and worldY are signed 16-bit values in the range -32768 to 32767.
        Me.worldX = _param1.ReadShort
        Me.worldY = _param1.ReadShort
        ' mapId arrives as a double and is rounded to Integer, so 2.5 becomes 2, and a value
        ' beyond Integer range throws OverflowException.
        Me.mapId = _param1.ReadDouble
        Me.subAreaId = _param1.ReadVarUhShort
    End Sub
End Class
