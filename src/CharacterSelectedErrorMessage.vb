Public Class CharacterSelectedErrorMessage
    Inherits NetworkMessage

    ''' <summary>
    ''' Declares no fields other than ProtocolID.
    ''' </summary>
    Public Property ProtocolID As Integer
End Class
