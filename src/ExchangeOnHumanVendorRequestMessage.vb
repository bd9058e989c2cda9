''' <summary>
''' humanVendorId is Double, while humanVendorCell is UInteger and cannot hold a negative cell.
''' </summary>
Public Class ExchangeOnHumanVendorRequestMessage
    Inherits NetworkMessage

#Region " Fields "

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean

    ''' <summary>
    ''' Gets or sets the protocol message fields.
    ''' </summary>
    Public humanVendorId As Double
    Public humanVendorCell As UInteger

#End Region

End Class
