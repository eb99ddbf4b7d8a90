' Holds one fetched-data record through write-only setters: an id, a title, seven classification
' strings lettered a to g, a fetch time and a text body. Each setter copies its argument into a
' private field with no validation, and no getter exists.
Imports System.Data.SqlClient
Imports ValtaLor.Data.Provider

Namespace Model
    Public Class Ws_GetData

#Region " 变量定义 "
        Private _id As Integer
        Private _datetitle As String
        ''' <summary>
        ''' The seven dateclass strings are independent, and none is derived from or checked against
        ''' another.
        ''' </summary>
        Private _dateclassa As String
        Private _dateclassb As String
        Private _dateclassc As String
        Private _dateclassd As String
        Private _dateclasse As String
        ''' <summary>
        ''' An unset dategettime keeps the Date default of year 1, midnight, rather than the moment
        ''' of fetching.
        ''' </summary>
        Private _dategettime As Date
        Private _datetext As String
        ''' <summary>
        ''' dateclassf and dateclassg are declared after datetext. Declaration order does not affect
        ''' how the setters store values.
        ''' </summary>
        Private _dateclassf As String
        Private _dateclassg As String
#End Region

#Region " 属性 "
        Public WriteOnly Property id() As Integer
            Set(ByVal Value As Integer)
                _id = Value
            End Set
        End Property
        Public WriteOnly Property datetitle() As String
            Set(ByVal Value As String)
                _datetitle = Value
            End Set
        End Property
        Public WriteOnly Property dateclassa() As String
            Set(ByVal Value As String)
                _dateclassa = Value
            End Set
        End Property
        Public WriteOnly Property dateclassb() As String
            Set(ByVal Value As String)
                _dateclassb = Value
            End Set
        End Property
        Public WriteOnly Property dateclassc() As String
            Set(ByVal Value As String)
                _dateclassc = Value
            End Set
        End Property
        Public WriteOnly Property dateclassd() As String
            Set(ByVal Value As String)
                _dateclassd = Value
            End Set
        End Property
        Public WriteOnly Property dateclasse() As String
            Set(ByVal Value As String)
                _dateclasse = Value
            End Set
        End Property
        Public WriteOnly Property dategettime() As Date
            Set(ByVal Value As Date)
                _dategettime = Value
            End Set
        End Property
        Public WriteOnly Property datetext() As String
            Set(ByVal Value As String)
                _datetext = Value
            End Set
        End Property
        Public WriteOnly Property dateclassf() As String
            Set(ByVal Value As String)
                _dateclassf = Value
            End Set
        End Property
        Public WriteOnly Property dateclassg() As String
            Set(ByVal Value As String)
                _dateclassg = Value
            End Set
        End Property
#End Region
    End Class
End Namespace
