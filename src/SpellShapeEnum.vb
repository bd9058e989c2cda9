''' <summary>
''' Each value is the ASCII code of a letter or symbol, for example A = 65 and Plus = 43.
''' </summary>
Public Enum SpellShapeEnum
    A = 65
    C = 67
    D = 68
    G = 71
    I = 73
    L = 76
    Minus = 45
    O = 79
    P = 80
    Plus = 43
    Q = 81
    Sharp = 35
    Slash = 47
    Star = 42
    T = 84
    U = 85
    V = 86
    W = 87
    X = 88
End Enum
