Public Class EntityDispositionInformations
    Inherits NetworkType
End Class
