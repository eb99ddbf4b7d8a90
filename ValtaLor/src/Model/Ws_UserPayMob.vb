' Records one mobile payment entry: a Long id, a card id string, an Integer amount, a link id
' string, a time, a mob string, a gate name and a report flag. Each write-only property copies its
' value into a private field without checking it.
Imports System
Namespace Model
    Public Class Ws_UserPayMob
        Public Sub New()
        End Sub
        ''' <summary>
        ''' cardid, linkid, mob and gatename are strings, so leading zeros or other characters in
        ''' them are kept exactly as assigned.
        ''' </summary>
        Public WriteOnly Property id() As Long
            Set(ByVal Value As Long)
                _id = Value
            End Set
        End Property
        Private _id As Long
        Public WriteOnly Property cardid() As String
            Set(ByVal Value As String)
                _cardid = Value
            End Set
        End Property
        Private _cardid As String
        ''' <summary>
        ''' paynum is an Integer here, unlike the Single paynum of Ws_UserPay. An implicit
        ''' conversion from a fractional value rounds ties to the even integer, so 2.5 becomes 2 and
        ''' 3.5 becomes 4.
        ''' </summary>
        Public WriteOnly Property paynum() As Integer
            Set(ByVal Value As Integer)
                _paynum = Value
            End Set
        End Property
        Private _paynum As Integer
        Public WriteOnly Property linkid() As String
            Set(ByVal Value As String)
                _linkid = Value
            End Set
        End Property
        Private _linkid As String
        Public WriteOnly Property addtime() As Date
            Set(ByVal Value As Date)
                _addtime = Value
            End Set
        End Property
        Private _addtime As Date
        Public WriteOnly Property mob() As String
            Set(ByVal Value As String)
                _mob = Value
            End Set
        End Property
        Private _mob As String
        Public WriteOnly Property gatename() As String
            Set(ByVal Value As String)
                _gatename = Value
            End Set
        End Property
        Private _gatename As String
        ''' <summary>
        ''' report starts False.
        ''' </summary>
        Public WriteOnly Property report() As Boolean
            Set(ByVal Value As Boolean)
                _report = Value
            End Set
        End Property
        Private _report As Boolean
    End Class
End Namespace
