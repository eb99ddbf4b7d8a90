' Four-member enumeration with explicit consecutive integer values from zero to three.
Namespace Model
Public Enum HlTime
    A = 0
    M = 1
    W = 2
    D = 3
End Enum
End Namespace
