Namespace Common
''' <summary>
''' Declares an enumeration with one member, A, whose underlying value is 0.
''' </summary>
Public Enum TBValidaType
    A = 0
End Enum
End Namespace
