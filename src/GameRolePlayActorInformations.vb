''' <summary>
''' Base actor type adding only ProtocolID to GameContextActorInformations; several role-play
''' information classes below derive from it.
''' </summary>
Public Class GameRolePlayActorInformations
        Inherits GameContextActorInformations

        Public Property ProtocolID As Integer

    End Class
