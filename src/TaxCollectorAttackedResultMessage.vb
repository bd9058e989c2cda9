''' <summary>
''' Network message with a deadOrAlive flag, the collector's basic information and its guild.
''' </summary>
Public Class TaxCollectorAttackedResultMessage
    Inherits NetworkMessage
    Public Property ProtocolID As Integer
    Private _isInitialized As Boolean = False

    Public deadOrAlive As Boolean
    Public basicInfos As TaxCollectorBasicInformations
    Public guild As BasicGuildInformations
End Class
