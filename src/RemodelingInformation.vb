Public Class RemodelingInformation
    Inherits NetworkType
End Class
