Namespace Common
''' <summary>
''' No members; the region inside is empty.
''' </summary>
Public Class Strings
#Region "过滤危害语句"

#End Region
End Class
End Namespace
