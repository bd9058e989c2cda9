' Message with two separate MonsterBoosts lists, monsterBoosts and familyBoosts; nothing ties
' their lengths or contents together, and each is Nothing until assigned.
Imports System.Collections.Generic

Public Class GameRefreshMonsterBoostsMessage
        Inherits NetworkMessage

        Public Property ProtocolID As Integer
        Private _isInitialized As Boolean

        Public monsterBoosts As List(Of MonsterBoosts)
        Public familyBoosts As List(Of MonsterBoosts)

    End Class
