''' <summary>
''' This class declares no fields of its own; TaxCollectorGuildInformations and
''' TaxCollectorLootInformations extend it.
''' </summary>
Public Class TaxCollectorComplementaryInformations
    Inherits NetworkType
    Public Property ProtocolID As Integer

    Public Overridable Sub Deserialize(ByVal _param1 As BigEndianReader)
        Me.deserializeAs_TaxCollectorComplementaryInformations(_param1)
    End Sub

    Public Overridable Sub deserializeAs_TaxCollectorComplementaryInformations(ByVal _param1 As BigEndianReader)
    End Sub
End Class
