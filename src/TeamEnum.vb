''' <summary>
''' The side that a spell targets.
''' </summary>
Public Enum TeamEnum
    Enemy = 0
    Ally = 1
    Self = 2
End Enum
