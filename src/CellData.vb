Imports System.Drawing
Imports System.Windows.Forms

Public Class CellData
    Public Property l As Int32
    Public Property c As Int32
    Public Property f As Double
    Public Property s As Double
    Public Property z As Int32
    Public Property weight As Int32
    Public Property cellid As Int32
    Public Property i As Double
    Public Property j As Double
    Private Property _point As Point
    ''' <summary>
    ''' Typed Object, so callers must cast, and a wrong cast throws InvalidCastException.
    ''' </summary>
    Public candidateRef As Object
End Class
