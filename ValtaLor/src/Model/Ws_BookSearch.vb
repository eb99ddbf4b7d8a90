Imports System.Data.SqlClient
Imports ValtaLor.Data.Provider

Namespace Model
    ''' <summary>
    ''' Write-only search-key record. keynum is an Integer that starts at 0, and keytime stays at
    ''' Date.MinValue until set.
    ''' </summary>
    Public Class Ws_BookSearch
#Region " 变量定义 "
        Private _id As Long
        ''' <summary>
        ''' searchkey is stored exactly as given, so case, surrounding spaces and Nothing are all
        ''' kept.
        ''' </summary>
        Private _searchkey As String
        Private _keynum As Integer
        Private _keytime As Date
#End Region

#Region " 属性 "
        Public WriteOnly Property id() As Long
            Set(ByVal Value As Long)
                _id = Value
            End Set
        End Property
        Public WriteOnly Property searchkey() As String
            Set(ByVal Value As String)
                _searchkey = Value
            End Set
        End Property
        ''' <summary>
        ''' keynum accepts any Integer, including negative ones. Nothing here increments it, so a
        ''' caller must pass the full value each time.
        ''' </summary>
        Public WriteOnly Property keynum() As Integer
            Set(ByVal Value As Integer)
                _keynum = Value
            End Set
        End Property
        Public WriteOnly Property keytime() As Date
            Set(ByVal Value As Date)
                _keytime = Value
            End Set
        End Property
#End Region
    End Class
End Namespace
