''' <summary>
''' Group-monster information extended with an unsigned nbWaves and a list of alternatives; nothing
''' links the count to the list length.
''' </summary>
Public Class GameRolePlayGroupMonsterWaveInformations
        Inherits GameRolePlayGroupMonsterInformations

        Public Shadows Property ProtocolID As Integer

        Public nbWaves As UInteger
        Public alternatives As List(Of GroupMonsterStaticInformations)

    End Class
