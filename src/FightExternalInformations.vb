''' <summary>
''' Describes a fight seen from outside: its id, type, start value and spectator lock, plus team and
''' team-option lists that stay Nothing until assigned.
''' </summary>
Public Class FightExternalInformations
    Inherits NetworkType

#Region " Fields "

    Public Property ProtocolID As Integer

    ''' <summary>
    ''' Gets or sets the protocol type fields.
    ''' </summary>
    Public fightId As Integer
    Public fightType As UInteger
    Public fightStart As UInteger
    Public fightSpectatorLocked As Boolean
    Public fightTeams As List(Of FightTeamLightInformations)
    Public fightTeamsOptions As List(Of FightOptionsInformations)

#End Region
End Class
