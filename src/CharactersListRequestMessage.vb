Public Class CharactersListRequestMessage
    Inherits NetworkMessage

    ''' <summary>
    ''' Declares no fields besides ProtocolID.
    ''' </summary>
    Public Property ProtocolID As Integer
End Class
