''' <summary>
''' Actor information whose portal payload is an untyped Object that readers must cast.
''' </summary>
Public Class GameRolePlayPortalInformations
        Inherits GameRolePlayActorInformations

        Public Shadows Property ProtocolID As Integer

        Public portal As Object

    End Class
