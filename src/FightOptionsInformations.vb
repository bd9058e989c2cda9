Public Class FightOptionsInformations
    Inherits NetworkType
End Class
