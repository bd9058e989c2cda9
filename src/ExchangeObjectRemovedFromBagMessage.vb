''' <summary>
''' objectUID is UInteger. Converting a negative Integer into it throws OverflowException under
''' default overflow checks.
''' </summary>
Public Class ExchangeObjectRemovedFromBagMessage
    Inherits ExchangeObjectMessage

#Region " Fields "

    Public Shadows Property ProtocolID As Integer

    Private _isInitialized As Boolean

    ''' <summary>
    ''' Gets or sets the protocol message fields.
    ''' </summary>
    Public objectUID As UInteger

#End Region

End Class
