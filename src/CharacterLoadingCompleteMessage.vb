Public Class CharacterLoadingCompleteMessage
    Inherits NetworkMessage

    ''' <summary>
    ''' Only ProtocolID is declared, so the message carries no payload fields here.
    ''' </summary>
    Public Property ProtocolID As Integer
End Class
