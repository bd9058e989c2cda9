''' <summary>
''' Network message carrying guild information for a tax collector dialog question.
''' </summary>
Public Class TaxCollectorDialogQuestionBasicMessage
    Inherits NetworkMessage
    Public Property ProtocolID As Integer
    Private _isInitialized As Boolean = False

    Public guildInfo As BasicGuildInformations
End Class
