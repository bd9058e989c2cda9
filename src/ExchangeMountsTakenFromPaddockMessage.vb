''' <summary>
''' worldX and worldY are signed Integer. name and ownername stay Nothing until set.
''' </summary>
Public Class ExchangeMountsTakenFromPaddockMessage
    Inherits NetworkMessage

#Region " Fields "

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean

    ''' <summary>
    ''' Gets or sets the protocol message fields.
    ''' </summary>
    Public name As String
    Public worldX As Integer
    Public worldY As Integer
    Public ownername As String

#End Region

End Class
