''' <summary>
''' Holds an integer reason code for a tax collector error.
''' </summary>
Public Class TaxCollectorErrorMessage
    Inherits NetworkMessage
    Public Property ProtocolID As Integer
    Private _isInitialized As Boolean = False

    Public reason As Integer
End Class
