''' <summary>
''' Reads a UTF string into collectorCallerName, then an integer into date, in that fixed order,
''' with Deserialize only forwarding to the named reader method.
''' </summary>
Public Class AdditionalTaxCollectorInformations
    Inherits NetworkType

    Public collectorCallerName As String
    Public [date] As UInteger

    Public Overridable Sub Deserialize(ByVal reader As BigEndianReader)
        Me.deserializeAs_AdditionalTaxCollectorInformations(reader)
    End Sub

    Public Overridable Sub deserializeAs_AdditionalTaxCollectorInformations(ByVal reader As BigEndianReader)
        Me.collectorCallerName = reader.ReadUTF
        Me.date = reader.ReadInteger
    End Sub

End Class
