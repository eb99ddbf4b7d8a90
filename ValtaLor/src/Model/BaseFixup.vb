Namespace Model
''' <summary>
''' Values of the software itself.
''' </summary>
Public Class BaseFixup
    ''' <summary>
    ''' 软件更新时间: the file time of the ValtaLor assembly.
    ''' </summary>
    Public Shared ReadOnly SoftUpdateTime As String = IO.File.GetLastWriteTime(GetType(BaseFixup).Assembly.Location).ToString()
End Class
End Namespace
