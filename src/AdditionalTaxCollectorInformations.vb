Public Class AdditionalTaxCollectorInformations
    Inherits NetworkType

    Public collectorCallerName As String
    Public [date] As UInteger

    Public Overridable Sub Deserialize(ByVal _param1 As BigEndianReader)
        Me.deserializeAs_AdditionalTaxCollectorInformations(_param1)
    End Sub

    Public Overridable Sub deserializeAs_AdditionalTaxCollectorInformations(ByVal _param1 As BigEndianReader)
        Me.collectorCallerName = _param1.ReadUTF
        Me.date = _param1.ReadInteger
    End Sub

End Class
