' Holds a MITM reference and a Server flag for a chosen account.
Imports System.Windows.Forms

Public Class AccountSelected
    Private _mitm As MITM
    Public Server As Boolean

End Class
