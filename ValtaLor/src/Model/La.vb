' Collects a set of listing options. Each write-only property copies its value into a private
' field, and most of those fields start with a default, so a caller only has to set the options
' that should differ. None of the setters checks, clamps or combines what it receives.
Namespace Model
    Public Class La
        Public Sub New()

        End Sub
        ''' <summary>
        ''' Tid and Nid have no initializer, so they stay 0 until their setters run.
        ''' </summary>
        Public WriteOnly Property Tid() As Integer
            Set(ByVal Value As Integer)
                _Tid = Value
            End Set
        End Property
        Private _Tid As Integer
        Public WriteOnly Property Nid() As Integer
            Set(ByVal Value As Integer)
                _Nid = Value
            End Set
        End Property
        Private _Nid As Integer
        Public WriteOnly Property TopNum() As Integer
            Set(ByVal Value As Integer)
                _TopNum = Value
            End Set
        End Property
        ''' <summary>
        ''' Starts at 10. The setter has no range check, so zero or a negative value is stored as
        ''' given.
        ''' </summary>
        Private _TopNum As Integer = 10
        Public WriteOnly Property Hnum() As Integer
            Set(ByVal Value As Integer)
                _Hnum = Value
            End Set
        End Property
        ''' <summary>
        ''' Starts at 5 when Hnum is never assigned.
        ''' </summary>
        Private _Hnum As Integer = 5
        Public WriteOnly Property TimeOut() As Integer
            Set(ByVal Value As Integer)
                _TimeOut = Value
            End Set
        End Property
        ''' <summary>
        ''' Starts at 20 when TimeOut is never assigned.
        ''' </summary>
        Private _TimeOut As Integer = 20
        Public WriteOnly Property Sort() As HlSort
            Set(ByVal Value As HlSort)
                _Sort = Value
            End Set
        End Property
        ''' <summary>
        ''' Sort, Other, Vip and Times are each typed by their own enum, and each starts at that
        ''' enum's A member.
        ''' </summary>
        Private _Sort As HlSort = HlSort.A
        Public WriteOnly Property Other() As HlOtherSort
            Set(ByVal Value As HlOtherSort)
                _Other = Value
            End Set
        End Property
        Private _Other As HlOtherSort = HlOtherSort.A
        Public WriteOnly Property Vip() As HlVip
            Set(ByVal Value As HlVip)
                _Vip = Value
            End Set
        End Property
        Private _Vip As HlVip = HlVip.A
        Public WriteOnly Property Times() As HlTime
            Set(ByVal Value As HlTime)
                _Times = Value
            End Set
        End Property
        Private _Times As HlTime = HlTime.A
        Public WriteOnly Property Title() As String
            Set(ByVal Value As String)
                _Title = Value
            End Set
        End Property
        ''' <summary>
        ''' Title has no default, so it stays Nothing until it is assigned.
        ''' </summary>
        Private _Title As String
        Public WriteOnly Property OnOff() As Boolean
            Set(ByVal Value As Boolean)
                _OnOff = Value
            End Set
        End Property
        ''' <summary>
        ''' OnOff starts True, not False, so a caller that wants it False has to set it explicitly.
        ''' </summary>
        Private _OnOff As Boolean = True
        Public WriteOnly Property Specialid() As Integer
            Set(ByVal Value As Integer)
                _Specialid = Value
            End Set
        End Property
        Private _Specialid As Integer = 0
        Public WriteOnly Property Path() As String
            Set(ByVal Value As String)
                _Path = Value
            End Set
        End Property
        ''' <summary>
        ''' _Path starts as the relative string "../". _Specialid and _Sq are given an explicit 0,
        ''' which Integer fields would get anyway.
        ''' </summary>
        Private _Path As String = "../"
        Public WriteOnly Property Sq() As Integer
            Set(ByVal Value As Integer)
                _Sq = Value
            End Set
        End Property
        Private _Sq As Integer = 0
    End Class
End Namespace
