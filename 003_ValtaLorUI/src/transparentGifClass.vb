Imports System.Drawing.Imaging
Imports ValtaLor.Common
Imports System.Web
Imports System.Web.UI

Namespace Admin
Partial Public Class transparentGifClass
    Inherits System.Web.UI.Page

    ''' <summary>
    ''' Load is wired here by hand, so Form1_Load runs on every request.
    ''' </summary>
    Public Sub New()
        AddHandler MyBase.Load, AddressOf Form1_Load
    End Sub

    Shared Sub New()
        InfaceValtaLor.Startup()
    End Sub

    ''' <summary>
    ''' Answers with a one-pixel GIF whose background colour, palette entry 0, is transparent.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As EventArgs)
        Dim Gif As New System.Drawing.Bitmap(1, 1, PixelFormat.Format8bppIndexed)
        Dim Palette As ColorPalette = Gif.Palette
        Palette.Entries(0) = System.Drawing.Color.FromArgb(0, 255, 255, 255)
        Gif.Palette = Palette
        Dim Data As BitmapData = Gif.LockBits(New System.Drawing.Rectangle(0, 0, 1, 1), ImageLockMode.WriteOnly, PixelFormat.Format8bppIndexed)
        System.Runtime.InteropServices.Marshal.Copy(New Byte() {0}, 0, Data.Scan0, 1)
        Gif.UnlockBits(Data)
        Dim Ms As New IO.MemoryStream
        Gif.Save(Ms, ImageFormat.Gif)
        Gif.Dispose()
        Response.ContentType = "image/gif"
        Response.BinaryWrite(Ms.ToArray())
    End Sub

End Class
End Namespace
