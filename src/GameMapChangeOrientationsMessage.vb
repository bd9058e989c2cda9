' Message wrapping a list of ActorOrientation entries; orientations stays Nothing until a caller
' assigns it.
Imports System.Collections.Generic

Public Class GameMapChangeOrientationsMessage
        Inherits NetworkMessage

        Public Property ProtocolID As Integer
        Private _isInitialized As Boolean

        Public orientations As List(Of ActorOrientation)

    End Class
