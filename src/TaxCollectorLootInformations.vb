''' <summary>
''' Loot totals for a tax collector, read in Deserialize after the base class step, which consumes
''' no bytes.
''' </summary>
Public Class TaxCollectorLootInformations
    Inherits TaxCollectorComplementaryInformations
    Public Shadows Property ProtocolID As Integer
    Public kamas As UInteger
    Public experience As Double
    Public pods As UInteger
    Public itemsValue As UInteger

    Public Overrides Sub Deserialize(ByVal reader As BigEndianReader)
        MyBase.Deserialize(reader)
        Me.deserializeAs_TaxCollectorLootInformations(reader)
    End Sub

    Public Overridable Sub deserializeAs_TaxCollectorLootInformations(ByVal reader As BigEndianReader)
        ' Four variable-length reads in fixed order; swapping any two would shift every later
        ' field and misread the stream.
        Me.kamas = reader.ReadVarUhInt
        ' The long read is held in a Double, so integers above 2^53 round to the nearest
        ' representable value.
        Me.experience = reader.ReadVarUhLong
        Me.pods = reader.ReadVarUhInt
        Me.itemsValue = reader.ReadVarUhInt
    End Sub
End Class
