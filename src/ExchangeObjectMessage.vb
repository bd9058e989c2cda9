''' <summary>
''' Base for the object, bag and pods messages here. remote defaults to False.
''' </summary>
Public Class ExchangeObjectMessage
    Inherits NetworkMessage

#Region " Fields "

    Public Property ProtocolID As Integer

    ''' <summary>
    ''' Private to this level. Each derived message's _isInitialized is a separate field.
    ''' </summary>
    Private _isInitialized As Boolean

    ''' <summary>
    ''' Gets or sets the protocol message fields.
    ''' </summary>
    Public remote As Boolean

#End Region

End Class
