' Holds the settings of a network job for one book. They cover the host URI, book ID, text, proxy,
' timeout, root path, a pattern string, an IsExe flag and a SysInfo model, all set through
' write-only properties. Results are read back through the read-only Err text and the ImgList
' collection.
Imports System
Imports System.Net
Imports System.Threading
Imports ValtaLor.Data 
Imports ValtaLor.Model 
Imports Sunrise.Common 

Namespace Common
Public Class DownImg
#Region "元素"
    ''' <summary>
    ''' Starts as an empty string rather than Nothing, so callers can check Err's length without a
    ''' null test.
    ''' </summary>
    Dim _Err As String = String.Empty
    Dim _ProxyInfo As Net.WebProxy = Nothing
    Dim _Texts As String = String.Empty
    Dim _BookID As Int32 = 0
    ''' <summary>
    ''' Has no default, so it stays Nothing until HostUrl is set.
    ''' </summary>
    Dim _HostUrl As Uri
    ''' <summary>
    ''' Created with the instance, so ImgList never returns Nothing. The getter returns this same
    ''' list, so changes made by a caller show up here.
    ''' </summary>
    Dim _ImgList As New ArrayList
    Dim _InfoSys As ValtaLor.Model.SysInfo
    Dim _IsExe As Boolean = False
    Dim _RootPath As String = ""
    Dim _TimeOut As Int32 = 15
    Dim _ImgRegex As String = "0"
#End Region

#Region "属性"
    ''' <summary>
    ''' A String is stored into an Int32, so VB converts it on assignment. "30" stores 30, "2.5"
    ''' rounds to 2 by banker's rounding, and "abc" throws InvalidCastException.
    ''' </summary>
    Public WriteOnly Property TimeOut() As String
        Set(ByVal Value As String)
            _TimeOut = Value
        End Set
    End Property
    Public WriteOnly Property Texts() As String
        Set(ByVal Value As String)
            _Texts = Value
        End Set
    End Property
    Public WriteOnly Property HostUrl() As Uri
        Set(ByVal Value As Uri)
            _HostUrl = Value
        End Set
    End Property
    Public WriteOnly Property BookID() As Int32
        Set(ByVal Value As Int32)
            _BookID = Value
        End Set
    End Property
    Public WriteOnly Property InfoSys() As ValtaLor.Model.SysInfo
        Set(ByVal Value As ValtaLor.Model.SysInfo)
            _InfoSys = Value
        End Set
    End Property
    Public WriteOnly Property ProxyInfo() As Net.WebProxy
        Set(ByVal Value As Net.WebProxy)
            _ProxyInfo = Value
        End Set
    End Property
    Public ReadOnly Property Err() As String
        Get
            Return _Err
        End Get
    End Property
    Public ReadOnly Property ImgList() As ArrayList
        Get
            Return _ImgList
        End Get
    End Property
    Public WriteOnly Property IsExe() As Boolean
        Set(ByVal Value As Boolean)
            _IsExe = Value
        End Set
    End Property
    Public WriteOnly Property RootPath() As String
        Set(ByVal Value As String)
            _RootPath = Value
        End Set
    End Property
    Public WriteOnly Property ImgRegex() As String
        Set(ByVal Value As String)
            _ImgRegex = Value
        End Set
    End Property
#End Region

End Class
End Namespace
