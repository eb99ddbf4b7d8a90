Imports System.Web.UI
Namespace Admin
''' <summary>
''' Callers of CopyArrayTo must keep cbCopy within the source array and the destination memory.
''' </summary>
Public Class win32api

    ''' <summary>
    ''' CopyArrayTo 复制数组,将数组拷贝到内存
    ''' </summary>
    ''' <param name="hpvDest">目标内存地址</param>
    ''' <param name="hpvSource">原写入数组</param>
    ''' <param name="cbCopy">要复制的字节数</param>

    Declare Sub CopyArrayTo Lib "kernel32.dll" Alias "RtlMoveMemory" (ByVal hpvDest As Integer, ByVal hpvSource As Byte(), ByVal cbCopy As Integer)

    ''' <summary>
    ''' Runs once, before first use of win32api.
    ''' </summary>
    Shared Sub New()
        InfaceValtaLor.Startup()
    End Sub

End Class
End Namespace
