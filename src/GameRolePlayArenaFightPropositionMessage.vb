' Message carrying an unsigned fightId, a list of Double alliesId and an unsigned duration; the
' list is Nothing until assigned and may be empty.
Imports System.Collections.Generic

Public Class GameRolePlayArenaFightPropositionMessage
        Inherits NetworkMessage

        Public Property ProtocolID As Integer
        Private _isInitialized As Boolean

        Public fightId As UInteger

        Public alliesId As List(Of Double)

        Public duration As UInteger

    End Class
