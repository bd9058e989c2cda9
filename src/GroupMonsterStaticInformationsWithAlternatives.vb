' Extends the static group information with a list of AlternativeMonstersInGroupLightInformations;
' its Shadows ProtocolID hides the base value through this type.
Imports System.Collections.Generic

Public Class GroupMonsterStaticInformationsWithAlternatives
        Inherits GroupMonsterStaticInformations

        Public Shadows Property ProtocolID As Integer

        Public alternatives As List(Of AlternativeMonstersInGroupLightInformations)

    End Class
