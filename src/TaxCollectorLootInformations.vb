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

    Public Overrides Sub Deserialize(ByVal _param1 As BigEndianReader)
        MyBase.Deserialize(_param1)
        Me.deserializeAs_TaxCollectorLootInformations(_param1)
    End Sub

    Public Overridable Sub deserializeAs_TaxCollectorLootInformations(ByVal _param1 As BigEndianReader)
        Me.kamas = _param1.ReadVarUhInt
        Me.experience = _param1.ReadVarUhLong
        Me.pods = _param1.ReadVarUhInt
        Me.itemsValue = _param1.ReadVarUhInt
    End Sub
End Class
