''' <summary>
''' Base for extra tax collector data; Deserialize calls an overridable per-class step, and
''' subclasses run this base call before their own reads.
''' </summary>
Public Class TaxCollectorComplementaryInformations
    Inherits NetworkType
    Public Property ProtocolID As Integer

    Public Overridable Sub Deserialize(ByVal reader As BigEndianReader)
        Me.deserializeAs_TaxCollectorComplementaryInformations(reader)
    End Sub

    ''' <summary>
    ''' Reads no bytes, so a plain instance consumes nothing from the reader.
    ''' </summary>
    Public Overridable Sub deserializeAs_TaxCollectorComplementaryInformations(ByVal reader As BigEndianReader)
    End Sub
End Class
