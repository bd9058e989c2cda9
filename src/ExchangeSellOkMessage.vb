''' <summary>
''' Holds only ProtocolID, so receiving this type alone is the signal.
''' </summary>
Public Class ExchangeSellOkMessage
    Inherits NetworkMessage

#Region " Fields "

    Public Property ProtocolID As Integer

#End Region

End Class
