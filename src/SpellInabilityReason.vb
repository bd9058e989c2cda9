''' <summary>
''' Lists why a spell cannot be cast, from NONE at 0 up to UNKNOWN at 16, each value distinct.
''' </summary>
Public Enum SpellInabilityReason
    NONE = 0
    TOO_MANY_LAUNCH = 1
    COOLDOWN = 2
    ACTION_POINTS = 3
    TOO_MANY_LAUNCH_ON_CELL = 4
    MAX_RANGE = 5
    MIN_RANGE = 6
    NOT_IN_LINE = 7
    LINE_OF_SIGHT = 8
    TOO_MANY_INVOCATIONS = 9
    NEED_FREE_CELL = 10
    NEED_TAKEN_CELL = 11
    REQUIRED_STATE = 12
    FORBIDDEN_STATE = 13
    NOT_IN_DIAGONAL = 14
    UNKNOWN_SPELL = 15
    UNKNOWN = 16
End Enum
