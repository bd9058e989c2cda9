''' <summary>
''' Has no payload beyond ProtocolID, so sending this type alone is the request.
''' </summary>
Public Class ExitHavenBagRequestMessage
    Inherits NetworkMessage

#Region " Fields "

    Public Property ProtocolID As Integer

#End Region

End Class
