''' <summary>
''' Network type locating one element by id and cell, with its state and a current-map flag.
''' </summary>
Public Class StatedElement
    Inherits NetworkType
    Public Property ProtocolID As Integer
    Public elementId As UInteger
    Public elementCellId As UInteger
    Public elementState As UInteger
    Public onCurrentMap As Boolean
End Class
