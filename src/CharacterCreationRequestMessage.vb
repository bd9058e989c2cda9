Public Class CharacterCreationRequestMessage
    Inherits NetworkMessage

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean
    Public ServerID As Integer
    Public name As String
    Public breed As Integer
    Public sex As Boolean
    ''' <summary>
    ''' colors starts as Nothing, so create the list before adding entries.
    ''' </summary>
    Public colors As List(Of Integer)
    Public cosmeticId As UInt32
    Public deleteaccount As Boolean
End Class
