Option Strict On
Option Explicit On

Imports ValtaLor.UI
Namespace Global.FreeTextBoxControls 

Partial Class FreeTextBox_Upload
End Class

End Namespace
