''' <summary>
''' Declares no members, so everything it has comes from NetworkType.
''' </summary>
Public Class ArenaRankInfos
    Inherits NetworkType
End Class
