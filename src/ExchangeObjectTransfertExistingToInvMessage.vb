''' <summary>
''' Holds only ProtocolID, so the message's type is its entire content.
''' </summary>
Public Class ExchangeObjectTransfertExistingToInvMessage
    Inherits NetworkMessage

#Region " Fields "

    Public Property ProtocolID As Integer

#End Region

End Class
