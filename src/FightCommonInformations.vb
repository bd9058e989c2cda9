''' <summary>
''' fightTeams, fightTeamsPositions and fightTeamsOptions are independent lists, each Nothing until
''' assigned.
''' </summary>
Public Class FightCommonInformations
	Inherits NetworkType

#Region " Fields "

	Public Property ProtocolID As Integer

	''' <summary>
	''' Gets or sets the protocol type fields.
	''' </summary>
	Public fightId As Integer
	Public fightType As UInteger
	Public fightTeams As List(Of FightTeamInformations)
	''' <summary>
	''' Nothing here makes its count match fightTeams.
	''' </summary>
	Public fightTeamsPositions As List(Of UInteger)
	''' <summary>
	''' This list is also not tied in length or order to fightTeams.
	''' </summary>
	Public fightTeamsOptions As List(Of FightOptionsInformations)

#End Region
End Class
