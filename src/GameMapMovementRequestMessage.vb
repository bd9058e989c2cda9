' Message pairing a list of unsigned keyMovements with an unsigned mapId; the list must be
' assigned before use.
Imports System.Collections.Generic

Public Class GameMapMovementRequestMessage
        Inherits NetworkMessage

        Public Property ProtocolID As Integer
        Private _isInitialized As Boolean

        Public keyMovements As List(Of UInteger)
        Public mapId As UInteger

    End Class
