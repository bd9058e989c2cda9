''' <summary>
''' Plain data class, derived from no network base, holding Integer properties g, id, cw, ch and
''' Double x, y.
''' </summary>
Public Class GraphicalElement

        Public Property g As Integer

        Public Property id As Integer

        Public Property cw As Integer

        Public Property ch As Integer

        Public Property x As Double

        Public Property y As Double

    End Class
