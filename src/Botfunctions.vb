Public Class Botfunctions
    Inherits NetworkMessage

    Public state As Boolean
    Public username As String
    Public avatar As String
    Public tokens As Integer
    ''' <summary>
    ''' Nothing here keeps identifiers and expirations the same length or pairs their entries.
    ''' </summary>
    Public identifiers As List(Of String)
    Public expirations As List(Of Double)
    Public isFullAccess As Boolean
    Public InstanceFull As Boolean
    Public BotNumber As String

    Public Property ProtocolID As Integer
End Class
