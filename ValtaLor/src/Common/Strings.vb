Namespace Common
''' <summary>
''' No members; the region inside is empty.
''' </summary>
Public Class Strings
#Region "过滤危害语句"

#End Region

    ''' <summary>
    ''' The state of a collected book: 1 when the text says the book is finished, else 0.
    ''' </summary>
    Public Shared Function StateBook(ByVal Str As String) As Short
        For Each Word As String In New String() {"完成", "完本", "全本", "完结", "全集", "已完"}
            If InStr(Str, Word) > 0 Then Return 1
        Next
        Return 0
    End Function
End Class
End Namespace
