''' <summary>
''' mountsId is Nothing until assigned, so a missing list and an empty removal are different states.
''' </summary>
Public Class ExchangeMountsPaddockRemoveMessage
    Inherits NetworkMessage

#Region " Fields "

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean

    ''' <summary>
    ''' Gets or sets the protocol message fields.
    ''' </summary>
    Public mountsId As List(Of Integer)

#End Region

End Class
