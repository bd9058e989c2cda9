Public Class MonsterBoosts
    Inherits NetworkType
End Class
