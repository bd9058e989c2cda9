' Is marked for MoonSharp Lua exposure and holds a MITM reference and a string list.
Imports MoonSharp.Interpreter

<MoonSharpUserData>
Public Class Exchangeplug

    Private _mitm As MITM
    Private CharacterList As List(Of String)

End Class
