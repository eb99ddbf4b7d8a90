Imports System.Data.SqlClient
Imports ValtaLor.Data.Provider

Namespace Model
    ''' <summary>
    ''' Write-only limits keyed by rid. All five thresholds are Integer and start at 0 when not set,
    ''' and nothing here rejects negative values.
    ''' </summary>
    Public Class Ws_BookApplyControl
#Region " 变量定义 "
        ''' <summary>
        ''' rid is the one field here that is not a threshold. Nothing in this class checks it
        ''' against any other record.
        ''' </summary>
        Private _rid As Integer
        Private _needlen As Integer
        Private _needsave As Integer
        Private _needhits As Integer
        Private _needrecom As Integer
        ''' <summary>
        ''' maxnum is stored apart from the four need fields. Nothing stops it from being 0 or
        ''' smaller than any of them.
        ''' </summary>
        Private _maxnum As Integer
#End Region

#Region " 属性 "
        ''' <summary>
        ''' Each setter overwrites its field without comparing it to the others. A partly filled
        ''' object keeps 0 in every threshold it was not given.
        ''' </summary>
        Public WriteOnly Property rid() As Integer
            Set(ByVal Value As Integer)
                _rid = Value
            End Set
        End Property
        Public WriteOnly Property needlen() As Integer
            Set(ByVal Value As Integer)
                _needlen = Value
            End Set
        End Property
        Public WriteOnly Property needsave() As Integer
            Set(ByVal Value As Integer)
                _needsave = Value
            End Set
        End Property
        Public WriteOnly Property needhits() As Integer
            Set(ByVal Value As Integer)
                _needhits = Value
            End Set
        End Property
        Public WriteOnly Property needrecom() As Integer
            Set(ByVal Value As Integer)
                _needrecom = Value
            End Set
        End Property
        Public WriteOnly Property maxnum() As Integer
            Set(ByVal Value As Integer)
                _maxnum = Value
            End Set
        End Property
#End Region
    End Class
End Namespace
