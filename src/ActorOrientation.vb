''' <summary>
''' Declares no members, so everything it has comes from NetworkType.
''' </summary>
Public Class ActorOrientation
    Inherits NetworkType
End Class
