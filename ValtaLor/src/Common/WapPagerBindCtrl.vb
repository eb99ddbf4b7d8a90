' WapPagerBindCtrl class importing mobile-control namespaces; it declares no members.
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.MobileControls

Namespace Common
Public Class WapPagerBindCtrl

End Class
End Namespace
