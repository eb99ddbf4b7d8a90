' An HTTP handler that serves a verification image. Each request draws a new four-character code,
' stores it in session state and returns it as a 64×24 GIF. The class implements
' IRequiresSessionState so that context.Session is available.
Imports System
Imports System.Web
Imports System.Web.SessionState
Imports System.Drawing.Imaging
Imports System.Security.Cryptography
Imports System.Drawing.Drawing2D

Namespace Common
Partial Public Class ValidatorCode
    Implements Web.IHttpHandler, Web.SessionState.IRequiresSessionState
    ''' <summary>
    ''' False makes ASP.NET use a new handler instance for each request instead of reusing one.
    ''' </summary>
    Overloads ReadOnly Property IsReusable() As Boolean Implements System.Web.IHttpHandler.IsReusable
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Keeps a random four-character code in the session and answers with a GIF of it.
    ''' </summary>
    Public Sub ProcessRequest(ByVal context As HttpContext) Implements System.Web.IHttpHandler.ProcessRequest
        Dim Chars As String = "23456789ABCDEFGHJKLMNPQRSTUVWXYZ"
        Dim Bytes(3) As Byte
        Dim Code As String = ""
        Dim Rng As New RNGCryptoServiceProvider
        Rng.GetBytes(Bytes)
        For Each B As Byte In Bytes
            Code &= Chars.Chars(B Mod Chars.Length)
        Next
        ' Overwrites any earlier code in this session, so only the most recently served image
        ' matches.
        context.Session("ValidatorCode") = Code
        Dim Img As New System.Drawing.Bitmap(64, 24)
        Dim G As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(Img)
        G.SmoothingMode = SmoothingMode.AntiAlias
        G.Clear(System.Drawing.Color.White)
        G.DrawString(Code, New System.Drawing.Font(System.Drawing.FontFamily.GenericSansSerif, 13, System.Drawing.FontStyle.Bold), System.Drawing.Brushes.DarkBlue, 3, 2)
        Dim Ms As New IO.MemoryStream
        Img.Save(Ms, ImageFormat.Gif)
        ' The GIF bytes already sit in the MemoryStream, so the drawing objects can be released
        ' before the response is written.
        G.Dispose()
        Img.Dispose()
        context.Response.ContentType = "image/gif"
        context.Response.BinaryWrite(Ms.ToArray())
    End Sub
End Class
End Namespace
