''' <summary>
''' Both values are UInteger. Adding them as UInteger throws OverflowException past 4,294,967,295
''' under default checks.
''' </summary>
Public Class ExchangeReplyTaxVendorMessage
    Inherits NetworkMessage

#Region " Fields "

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean

    ''' <summary>
    ''' Gets or sets the protocol message fields.
    ''' </summary>
    Public objectValue As UInteger
    Public totalTaxValue As UInteger

#End Region

End Class
