' Message carrying two public lists of Double identifiers, ids and deadsIds, beside a settable
' ProtocolID; both lists stay Nothing until a caller assigns them.
Imports System.Collections.Generic

Public Class GameFightTurnListMessage
        Inherits NetworkMessage

        Public Property ProtocolID As Integer
        Private _isInitialized As Boolean

        Public ids As List(Of Double)
        Public deadsIds As List(Of Double)

    End Class
