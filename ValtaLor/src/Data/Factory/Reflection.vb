Imports System
Imports System.Web.Mail

Imports System.Data.SqlClient
Imports System.Web

Imports Sunrise.Common 

Imports ValtaLor.Model 
Imports ValtaLor.SQLDMO
Imports ValtaLor.VB


Namespace Data.Factory
''' <summary>
''' Declared in ValtaLor.Data.Factory, not ValtaLor.Common like the other classes here.
''' </summary>
Public Class Reflection

End Class
End Namespace
