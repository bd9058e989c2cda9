''' <summary>
''' GuildInformations subtype adding a Double leaderId and an unsigned nbMembers.
''' </summary>
Public Class GuildFactSheetInformations
        Inherits GuildInformations

        Public Property ProtocolID As Integer

        Public leaderId As Double

        Public nbMembers As UInteger

    End Class
