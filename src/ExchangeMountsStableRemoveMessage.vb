''' <summary>
''' mountsId is Nothing until assigned. Callers must tell an empty list apart from a missing one.
''' </summary>
Public Class ExchangeMountsStableRemoveMessage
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
