' Three-member enumeration with explicit integer values zero, one and two.
Namespace Model
Public Enum HlVip
    A = 0
    Y = 1
    N = 2
End Enum
End Namespace
