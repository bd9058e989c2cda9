Public Class FightTeamInformations
    Inherits NetworkType
End Class
