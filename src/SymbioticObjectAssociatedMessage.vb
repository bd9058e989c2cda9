''' <summary>
''' Network message carrying only the host object's unsigned UID.
''' </summary>
Public Class SymbioticObjectAssociatedMessage
    Inherits NetworkMessage
    Public Property ProtocolID As Integer
    Private _isInitialized As Boolean = False

    Public hostUID As UInteger
End Class
