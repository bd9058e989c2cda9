''' <summary>
''' Adds relation, a UInteger that defaults to 0.
''' </summary>
Public Class FightAllianceTeamInformations
	Inherits FightTeamInformations

#Region " Fields "

	Public Property ProtocolID As Integer

	''' <summary>
	''' Gets or sets the protocol type fields.
	''' </summary>
	Public relation As UInteger

#End Region
End Class
