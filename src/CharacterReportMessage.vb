Public Class CharacterReportMessage
    Inherits NetworkMessage

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean
    ''' <summary>
    ''' reportedId is Double, so whole ids stay exact only up to 2^53.
    ''' </summary>
    Public reportedId As Double
    Public reason As UInt32
End Class
