Public Class TaxCollectorGuildInformations
    Inherits TaxCollectorComplementaryInformations
    ''' <summary>
    ''' Shadows hides the base ProtocolID, so reading through a
    ''' TaxCollectorComplementaryInformations reference gets the base property.
    ''' </summary>
    Public Shadows Property ProtocolID As Integer
    Public guild As BasicGuildInformations

    Public Overrides Sub Deserialize(ByVal _param1 As BigEndianReader)
        MyBase.Deserialize(_param1)
        Me.deserializeAs_TaxCollectorGuildInformations(_param1)
    End Sub

    Public Overridable Sub deserializeAs_TaxCollectorGuildInformations(ByVal _param1 As BigEndianReader)
        Me.guild = New BasicGuildInformations
        Me.guild.Deserialize(_param1)
    End Sub

End Class
