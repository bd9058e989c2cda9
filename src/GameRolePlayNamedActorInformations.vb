''' <summary>
''' Adds a name string to actor information; the humanoid, merchant and mount types inherit it.
''' </summary>
Public Class GameRolePlayNamedActorInformations
        Inherits GameRolePlayActorInformations

        Public Shadows Property ProtocolID As Integer

        Public name As String

    End Class
