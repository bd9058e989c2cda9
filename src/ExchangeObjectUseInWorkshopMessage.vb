''' <summary>
''' objectUID is UInteger, but quantity is signed Integer.
''' </summary>
Public Class ExchangeObjectUseInWorkshopMessage
    Inherits NetworkMessage

#Region " Fields "

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean

    ''' <summary>
    ''' Gets or sets the protocol message fields.
    ''' </summary>
    Public objectUID As UInteger
    ''' <summary>
    ''' Signed, so zero and negative quantities are not rejected by the type.
    ''' </summary>
    Public quantity As Integer

#End Region

End Class
