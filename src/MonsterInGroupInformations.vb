Public Class MonsterInGroupInformations
    Inherits NetworkType
End Class
