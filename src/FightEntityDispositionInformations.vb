''' <summary>
''' carryingCharacterId is Double and defaults to 0 until assigned.
''' </summary>
Public Class FightEntityDispositionInformations
    Inherits EntityDispositionInformations

#Region " Fields "

    Public Property ProtocolID As Integer

    ''' <summary>
    ''' Gets or sets the protocol type fields.
    ''' </summary>
    Public carryingCharacterId As Double

#End Region
End Class
