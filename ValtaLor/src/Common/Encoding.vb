' Declares four classes without members: Fso, Log, Message and EncodingTran.
Imports System.Web
Namespace Common
Public Class Fso
End Class
Public Class Log
End Class

Public Class Message
End Class

Public Class EncodingTran
End Class
End Namespace
