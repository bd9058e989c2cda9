Public Class GameContextActorInformations
    Inherits NetworkType
End Class
