' Message holding a Boolean validToken, an Integer list named ticket and a signed homeServerId;
' validToken is an independent field, so nothing here ties it to the list's contents.
Imports System.Collections.Generic

Public Class GameRolePlayArenaSwitchToGameServerMessage
        Inherits NetworkMessage

        Public Property ProtocolID As Integer
        Private _isInitialized As Boolean

        Public validToken As Boolean

        Public ticket As List(Of Integer)

        Public homeServerId As Integer

    End Class
