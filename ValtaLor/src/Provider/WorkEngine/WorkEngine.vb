' Tracks a work run: a public state number and text, the current IWork, a write-only work list,
' and finished, success and fail counters that outside code can only read. StopThread sets _Flag
' to False.
Namespace Provider.WorkEngine
	Public Class WorkEngine
		Public State As Integer = 0
        Public StrState As String
		Public CurrentWork As [Interface].IWork
		Private _Flag As Boolean = False

		Private _WorkList As [Interface].IWorkList
		Public WriteOnly Property WorkList() As [Interface].IWorkList
			Set(ByVal Value As [Interface].IWorkList)
                _WorkList = Value
			End Set
		End Property

        ''' <summary>
        ''' The three counters start at 0 and have no setters, so only code inside WorkEngine can
        ''' change them.
        ''' </summary>
        Private _FinishedNum As Integer = 0
        Public ReadOnly Property FinishedNum() As Integer
            Get
                Return _FinishedNum
            End Get
        End Property

        Private _SuccessNum As Integer = 0
        Public ReadOnly Property SuccessNum() As Integer
            Get
                Return _SuccessNum
            End Get
        End Property
        Private _FailNum As Integer = 0
        Public ReadOnly Property FailNum() As Integer
            Get
                Return _FailNum
            End Get
        End Property

        Sub New()

		End Sub


        Public Sub StopThread()
            _Flag = False
        End Sub
	End Class
End Namespace
