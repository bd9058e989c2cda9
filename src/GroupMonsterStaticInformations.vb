' Network type pairing one MonsterInGroupLightInformations main entry with a list of
' MonsterInGroupInformations underlings; the list stays Nothing until assigned, and a derived type
' adds alternatives.
Imports System.Collections.Generic

Public Class GroupMonsterStaticInformations
        Inherits NetworkType

        Public Property ProtocolID As Integer

        Public mainCreatureLightInfos As MonsterInGroupLightInformations
        Public underlings As List(Of MonsterInGroupInformations)

    End Class
