Imports System
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls

Namespace Common
Partial Public Class PassSecurity
    ''' <summary>
    ''' The text box named by PassTextBox, found beside this control.
    ''' </summary>
    Private ReadOnly Property WatchedBox() As System.Web.UI.WebControls.TextBox
        Get
            Return CType(Me.NamingContainer.FindControl(mPassTextBox), System.Web.UI.WebControls.TextBox)
        End Get
    End Property
    ''' <summary>
    ''' 0 below MinPassLength, the top level from GoodPassLength on; between them one level for each
    ''' kind of character used (lower case, upper case, digits, others) and one more from half of
    ''' GoodPassLength on. RenderJavaScript rates the same way in the browser.
    ''' </summary>
    Protected Function GetSecurityLevel() As Integer
        Dim Pass As String = WatchedBox.Text
        If Pass.Length < MinPassLength Then Return 0
        If Pass.Length >= GoodPassLength Then Return _SecurityLevels
        Dim Level As Integer = 0
        If Pass <> Pass.ToUpper() Then Level += 1
        If Pass <> Pass.ToLower() Then Level += 1
        If Text.RegularExpressions.Regex.IsMatch(Pass, "[0-9]") Then Level += 1
        If Text.RegularExpressions.Regex.IsMatch(Pass, "[^a-zA-Z0-9]") Then Level += 1
        If Pass.Length >= GoodPassLength \ 2 Then Level += 1
        Return Math.Min(Level, _SecurityLevels)
    End Function
    Protected Sub RenderJavaScript()
        Page.ClientScript.RegisterClientScriptBlock(GetType(PassSecurity), "PassSecurity", _
            "function PassSecurityLevel(box,img,path,min,good,top){var s=box.value,l=0;" & _
            "if(s.length>=good){l=top}else if(s.length>=min){" & _
            "if(s!=s.toUpperCase())l++;if(s!=s.toLowerCase())l++;if(/[0-9]/.test(s))l++;" & _
            "if(/[^a-zA-Z0-9]/.test(s))l++;if(s.length>=Math.floor(good/2))l++;l=Math.min(l,top)}" & _
            "document.getElementById(img).src=path+l+'.gif'}", True)
    End Sub
    Protected Sub AddOnPropertyChangeAttribute()
        Dim Script As String = String.Format("PassSecurityLevel(this,'{0}','{1}',{2},{3},{4});", _
            Me.ClientID, mImagePath, MinPassLength, GoodPassLength, _SecurityLevels)
        Dim Box As System.Web.UI.WebControls.TextBox = WatchedBox
        Box.Attributes("onpropertychange") = Script
        Box.Attributes("oninput") = Script
    End Sub
    Protected Sub RenderAsImage(ByVal output As HtmlTextWriter)
        output.AddAttribute(HtmlTextWriterAttribute.Src, mImagePath & SecurityLevel & ".gif")
        output.RenderBeginTag(HtmlTextWriterTag.Img)
        output.RenderEndTag()
    End Sub
End Class
End Namespace
