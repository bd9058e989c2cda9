''' <summary>
''' Has no data fields, and ExchangeStartOkCraftWithInformationMessage adds skillId on top of it.
''' </summary>
Public Class ExchangeStartOkCraftMessage
    Inherits NetworkMessage

#Region " Fields "

    Public Property ProtocolID As Integer

#End Region

End Class
