' AliPay class in the Common namespace, importing ValtaLor.Data; it declares no fields or methods.
Imports ValtaLor.Data 

Namespace Common
Public Class AliPay

End Class
End Namespace
