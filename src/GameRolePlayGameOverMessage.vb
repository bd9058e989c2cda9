''' <summary>
''' Payload-free message exposing only ProtocolID beyond NetworkMessage's own members.
''' </summary>
Public Class GameRolePlayGameOverMessage
        Inherits NetworkMessage

        Public Property ProtocolID As Integer

    End Class
