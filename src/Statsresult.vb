''' <summary>
''' Outcome codes: Sucess at 0, NONE at -1, and other outcomes from 1 to 4.
''' </summary>
Public Enum Statsresult
    Sucess = 0
    NONE = -1
    RESTRICTED = 1
    GUEST = 2
    IN_FIGHT = 3
    NOT_ENOUGH_POINT = 4
End Enum
