Public Class SymbioticObjectErrorMessage
    Inherits ObjectErrorMessage
    Public Property ProtocolID As Integer
    Private _isInitialized As Boolean = False

    ''' <summary>
    ''' This class adds errorCode on top of the fields it inherits from ObjectErrorMessage.
    ''' </summary>
    Public errorCode As Integer
End Class
