''' <summary>
''' Declares no members, so everything it has comes from NetworkType.
''' </summary>
Public Class AlternativeMonstersInGroupLightInformations
    Inherits NetworkType
End Class
