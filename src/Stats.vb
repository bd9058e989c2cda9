''' <summary>
''' Characteristic ids from 10 to 15, with NONE at -1 meaning no characteristic.
''' </summary>
Public Enum Stats
    STRENGHT = 10
    VITALITY = 11
    WISDOM = 12
    CHANCE = 13
    AGILITY = 14
    INTEL = 15
    NONE = -1
End Enum
