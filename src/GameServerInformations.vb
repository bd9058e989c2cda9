''' <summary>
''' Network type holding an unsigned id, status, completion and character counts, a signed type, an
''' isSelectable flag, a Double date and a name; nothing checks charactersCount against
''' charactersSlots.
''' </summary>
Public Class GameServerInformations
        Inherits NetworkType

        Public Property ProtocolID As Integer

        Public id As UInteger

        Public [type] As Integer

        Public status As UInteger

        Public completion As UInteger

        Public isSelectable As Boolean

        Public charactersCount As UInteger

        Public charactersSlots As UInteger

        Public [date] As Double

        Public name As String

    End Class
