Public Class MonsterInGroupLightInformations
    Inherits NetworkType
End Class
