Namespace Model
Public Enum HlSort
    ''' <summary>
    ''' The only member, and its value 0 is also what an unset variable of this enum holds.
    ''' </summary>
    A = 0
End Enum
End Namespace
