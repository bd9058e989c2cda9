''' <summary>
''' Complementary data holding the collector's guild, read by chaining Deserialize through the base
''' class before reading one BasicGuildInformations.
''' </summary>
Public Class TaxCollectorGuildInformations
    Inherits TaxCollectorComplementaryInformations
    Public Shadows Property ProtocolID As Integer
    Public guild As BasicGuildInformations

    Public Overrides Sub Deserialize(ByVal reader As BigEndianReader)
        ' The base step runs first so the bytes are consumed in class-chain order; here it reads
        ' nothing.
        MyBase.Deserialize(reader)
        Me.deserializeAs_TaxCollectorGuildInformations(reader)
    End Sub

    Public Overridable Sub deserializeAs_TaxCollectorGuildInformations(ByVal reader As BigEndianReader)
        ' A fresh object each call, so any earlier guild reference is replaced rather than
        ' refilled.
        Me.guild = New BasicGuildInformations
        Me.guild.Deserialize(reader)
    End Sub

End Class
