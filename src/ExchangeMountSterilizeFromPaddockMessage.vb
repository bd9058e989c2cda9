''' <summary>
''' Both coordinates are signed Integer, so negative map positions fit. name and sterilizator stay
''' Nothing until assigned.
''' </summary>
Public Class ExchangeMountSterilizeFromPaddockMessage
    Inherits NetworkMessage

#Region " Fields "

    ''' <summary>
    ''' Auto-property with no initializer, so it reads 0 until something sets it.
    ''' </summary>
    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean

    ''' <summary>
    ''' Gets or sets the protocol message fields.
    ''' </summary>
    Public name As String
    Public worldX As Integer
    Public worldY As Integer
    Public sterilizator As String

#End Region

End Class
