' Network type holding two unsigned id lists, questsToValidId and questsToStartId, both Nothing
' until assigned.
Imports System.Collections.Generic

Public Class GameRolePlayNpcQuestFlag
        Inherits NetworkType

        Public Property ProtocolID As Integer

        Public questsToValidId As List(Of UInteger)

        Public questsToStartId As List(Of UInteger)

    End Class
