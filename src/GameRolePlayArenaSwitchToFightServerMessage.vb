' Message holding an address string, an unsigned port and an Integer list named ticket; none of
' the three is validated here, and the list starts as Nothing.
Imports System.Collections.Generic

Public Class GameRolePlayArenaSwitchToFightServerMessage
        Inherits NetworkMessage

        Public Property ProtocolID As Integer
        Private _isInitialized As Boolean

        Public address As String

        Public port As UInteger

        Public ticket As List(Of Integer)

    End Class
