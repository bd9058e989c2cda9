''' <summary>
''' Property bag for one sub-area: Double id, parent area id, name id and map ids.
''' </summary>
Public Class SubAreas
    Public Property id As Double
    Public Property areaId As Integer
    Public Property nameId As String
    Public Property mapIds As List(Of Double)
End Class
