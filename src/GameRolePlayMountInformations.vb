''' <summary>
''' Named-actor information adding an ownerName string and an unsigned level.
''' </summary>
Public Class GameRolePlayMountInformations
        Inherits GameRolePlayNamedActorInformations

        Public Shadows Property ProtocolID As Integer

        Public ownerName As String

        Public level As UInteger

    End Class
