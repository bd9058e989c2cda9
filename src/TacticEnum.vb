''' <summary>
''' Three tactic choices numbered 0 to 2: Imobile, HandToHand and Distance.
''' </summary>
Public Enum TacticEnum
    Imobile = 0
    HandToHand = 1
    Distance = 2
End Enum
