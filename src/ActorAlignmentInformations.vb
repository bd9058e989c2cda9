''' <summary>
''' Declares no members, so everything it has comes from NetworkType.
''' </summary>
Public Class ActorAlignmentInformations
    Inherits NetworkType
End Class
