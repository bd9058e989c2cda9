' Message pairing a list of unsigned keyMovements with a Double actorId; the list is Nothing until
' assigned.
Imports System.Collections.Generic

Public Class GameMapMovementMessage
        Inherits NetworkMessage

        Public Property ProtocolID As Integer
        Private _isInitialized As Boolean

        Public keyMovements As List(Of UInteger)
        Public actorId As Double

    End Class
