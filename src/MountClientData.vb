Public Class MountClientData
    Inherits NetworkType
End Class
