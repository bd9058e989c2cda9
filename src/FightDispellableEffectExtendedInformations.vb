''' <summary>
''' effect is typed Object. Callers must test its runtime type before use.
''' </summary>
Public Class FightDispellableEffectExtendedInformations
	Inherits NetworkType

#Region " Fields "

	Public Property ProtocolID As Integer

	''' <summary>
	''' Gets or sets the protocol type fields.
	''' </summary>
	Public actionId As UInteger
	''' <summary>
	''' sourceId is Double, exact for whole numbers up to 2^53.
	''' </summary>
	Public sourceId As Double
	Public effect As Object

#End Region
End Class
