Namespace Common
''' <summary>
''' Declares an enumeration whose single member, A, has the underlying value 0.
''' </summary>
Public Enum CalendarDateFormat
    A = 0
End Enum
End Namespace
