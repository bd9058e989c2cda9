''' <summary>
''' Holds only ProtocolID, so sending the type itself is the whole request.
''' </summary>
Public Class ExchangeObjectTransfertAllToInvMessage
    Inherits NetworkMessage

#Region " Fields "

    Public Property ProtocolID As Integer

#End Region

End Class
