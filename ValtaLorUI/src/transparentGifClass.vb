Imports System.Drawing.Imaging
Imports ValtaLor.Common
Imports System.Web
Imports System.Web.UI

Namespace Admin
Partial Public Class transparentGifClass
    Inherits System.Web.UI.Page

    ''' <summary>
    ''' Load is wired here by hand, so Page_Load runs on every request.
    ''' </summary>
    Public Sub New()
        AddHandler MyBase.Load, AddressOf Page_Load
    End Sub

    Shared Sub New()
        InfaceValtaLor.Startup()
    End Sub

    ''' <summary>
    ''' Answers with a one-pixel GIF whose background colour, palette entry 0, is transparent.
    ''' </summary>
    Private Sub Page_Load(ByVal sender As Object, ByVal e As EventArgs)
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
        ' Mono's GIF encoder drops the palette's alpha: a Graphic Control Extension after the global
        ' colour table (whose size the screen descriptor's low bits give) marks entry 0 transparent,
        ' which takes the GIF89a header.
        Dim Bytes As Byte() = Ms.ToArray()
        Dim At As Integer = 13 + 3 * (2 << (Bytes(10) And 7))
        Bytes(4) = AscW("9")
        Response.ContentType = "image/gif"
        Response.OutputStream.Write(Bytes, 0, At)
        Response.BinaryWrite(New Byte() {&H21, &HF9, 4, 1, 0, 0, 0, 0})
        Response.OutputStream.Write(Bytes, At, Bytes.Length - At)
    End Sub

End Class
End Namespace
