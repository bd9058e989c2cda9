' Message holding an untyped infos Object, unsigned creationDate and nbTaxCollectors, and a
' CharacterMinimalInformations members list; infos must be cast, and members stays Nothing until
' assigned.
Imports System.Collections.Generic

Public Class GuildFactsMessage
        Inherits NetworkMessage

        Public Property ProtocolID As Integer
        Private _isInitialized As Boolean

        Public infos As Object

        Public creationDate As UInteger

        Public nbTaxCollectors As UInteger

        Public members As List(Of CharacterMinimalInformations)

    End Class
