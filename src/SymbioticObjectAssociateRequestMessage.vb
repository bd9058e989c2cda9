''' <summary>
''' Network message naming two objects, the symbiote and the host, each by unsigned UID and
''' position.
''' </summary>
Public Class SymbioticObjectAssociateRequestMessage
    Inherits NetworkMessage
    Public Property ProtocolID As Integer
    Private _isInitialized As Boolean = False

    Public symbioteUID As UInteger
    Public symbiotePos As UInteger
    Public hostUID As UInteger
    Public hostPos As UInteger
End Class
