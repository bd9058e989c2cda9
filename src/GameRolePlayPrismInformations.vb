''' <summary>
''' Actor information whose prism payload is an untyped Object that readers must cast.
''' </summary>
Public Class GameRolePlayPrismInformations
        Inherits GameRolePlayActorInformations

        Public Shadows Property ProtocolID As Integer

        Public prism As Object

    End Class
