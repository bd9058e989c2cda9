Public Class FightTeamLightInformations
    Inherits NetworkType
End Class
