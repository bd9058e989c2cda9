''' <summary>
''' Activity states numbered 0 to 4, plus CONTEXT at 50 and FIGHT_SEQUENCE at 100.
''' </summary>
Public Enum StateEnum
    MOVING = 0
    GATHERING = 1
    TALKING = 2
    EXCHANGING = 3
    TELEPORTING = 4
    ''' <summary>
    ''' Shares 0 with MOVING, so the two members compare equal.
    ''' </summary>
    Inactivity = 0
    CONTEXT = 50
    FIGHT_SEQUENCE = 100
End Enum
