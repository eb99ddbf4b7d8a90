' Holds one book record: an Integer id, the title, author and summary strings, the time it was
' added, two Short state values, and the uid and name of a user. Each write-only property copies
' its value into a private field with no checks.
Imports System
Namespace Model
    Public Class Ws_WbBook
        Public Sub New()
        End Sub
        Public WriteOnly Property id() As Integer
            Set(ByVal Value As Integer)
                _id = Value
            End Set
        End Property
        Private _id As Integer
        Public WriteOnly Property booktitle() As String
            Set(ByVal Value As String)
                _booktitle = Value
            End Set
        End Property
        Private _booktitle As String
        Public WriteOnly Property bookauthor() As String
            Set(ByVal Value As String)
                _bookauthor = Value
            End Set
        End Property
        Private _bookauthor As String
        Public WriteOnly Property booksum() As String
            Set(ByVal Value As String)
                _booksum = Value
            End Set
        End Property
        Private _booksum As String
        ''' <summary>
        ''' addtime is a Date holding Date.MinValue until set.
        ''' </summary>
        Public WriteOnly Property addtime() As Date
            Set(ByVal Value As Date)
                _addtime = Value
            End Set
        End Property
        Private _addtime As Date
        ''' <summary>
        ''' bookstate and booksjstate are Shorts, so each accepts -32768 through 32767 and starts at
        ''' 0.
        ''' </summary>
        Public WriteOnly Property bookstate() As Short
            Set(ByVal Value As Short)
                _bookstate = Value
            End Set
        End Property
        Private _bookstate As Short
        Public WriteOnly Property booksjstate() As Short
            Set(ByVal Value As Short)
                _booksjstate = Value
            End Set
        End Property
        Private _booksjstate As Short
        ''' <summary>
        ''' uid is an Integer here, narrower than the Long uid of Ws_UserProInfo. A value above
        ''' 2,147,483,647 coming from there throws an OverflowException on implicit conversion.
        ''' </summary>
        Public WriteOnly Property uid() As Integer
            Set(ByVal Value As Integer)
                _uid = Value
            End Set
        End Property
        Private _uid As Integer
        Public WriteOnly Property username() As String
            Set(ByVal Value As String)
                _username = Value
            End Set
        End Property
        Private _username As String
    End Class
End Namespace
