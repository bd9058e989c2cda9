''' <summary>
''' The button that the dialogs use: a plain Button.
''' </summary>
Public Class PepButton
    Inherits Button
End Class
