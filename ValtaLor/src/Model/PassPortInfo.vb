Namespace Model
''' <summary>
''' Login-integration settings for an external forum. Every property is WriteOnly, so callers can
''' assign these values but this class offers no getter to read them back.
''' </summary>
Public Class PassPortInfo
    ''' <summary>
    ''' The key is stored exactly as passed. The setter does not check for Nothing or an empty
    ''' string.
    ''' </summary>
    Private _PpKey As String
    Private _PpForceReg As Boolean
    ''' <summary>
    ''' These two have no initializer, so both start at 0 until they are assigned.
    ''' </summary>
    Private _PpBbsClass, _PpEncoding As Short
    ''' <summary>
    ''' Passport通信密匙
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public WriteOnly Property PpKey() As String
        Set(ByVal value As String)
            _PpKey = value
        End Set
    End Property
    ''' <summary>
    ''' 是否强行整合
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public WriteOnly Property PpForceReg() As Boolean
        Set(ByVal value As Boolean)
            _PpForceReg = value
        End Set
    End Property
    ''' <summary>
    ''' 论坛类型
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public WriteOnly Property PpBbsClass() As Short
        Set(ByVal value As Short)
            _PpBbsClass = value
        End Set
    End Property
    ''' <summary>
    ''' 论坛编码
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public WriteOnly Property PpEncoding() As Short
        Set(ByVal value As Short)
            _PpEncoding = value
        End Set
    End Property
    ''' <summary>
    ''' The explicit 0 is the same as the Short default. It is written out to sit beside the
    ''' non-zero defaults further down.
    ''' </summary>
    Private _PpUserName As Short = 0
    ''' <summary>
    ''' 用户名编码
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public WriteOnly Property PpUserName() As Short
        Set(ByVal value As Short)
            _PpUserName = value
        End Set
    End Property
    Private _PpPassClass As Short
    ''' <summary>
    ''' 密码编码
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public WriteOnly Property PpPassClass() As Short
        Set(ByVal value As Short)
            _PpPassClass = value
        End Set
    End Property
    Private _PpTableLeftName As String
    ''' <summary>
    ''' 数据表前缀
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public WriteOnly Property PpTableLeftName() As String
        Set(ByVal value As String)
            _PpTableLeftName = value
        End Set
    End Property
    Private _PpBbsUrl As String
    ''' <summary>
    ''' 论坛地址
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public WriteOnly Property PpBbsUrl() As String
        Set(ByVal value As String)
            _PpBbsUrl = value
        End Set
    End Property
    Private _PpPwDbHash As String
    ''' <summary>
    ''' 论坛加密Hash
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public WriteOnly Property PpPwDbHash() As String
        Set(ByVal value As String)
            _PpPwDbHash = value
        End Set
    End Property
    ''' <summary>
    ''' Starts at 0 until configured, so no extra value is given at registration unless a setting
    ''' supplies one.
    ''' </summary>
    Private _PpPwRegmoney As Integer = 0
    ''' <summary>
    ''' pw论坛注册赠送积分
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public WriteOnly Property PpPwRegmoney() As Integer
        Set(ByVal value As Integer)
            _PpPwRegmoney = value
        End Set
    End Property
    ''' <summary>
    ''' Defaults to 10 rather than 0. The value stays 10 if configuration never assigns it.
    ''' </summary>
    Private _PpPwRegrvrc As Integer = 10
    ''' <summary>
    ''' pw论坛注册赠送威望
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public WriteOnly Property PpPwRegrvrc() As Integer
        Set(ByVal value As Integer)
            _PpPwRegrvrc = value
        End Set
    End Property

    ''' <summary>
    ''' Also defaults to 10, which is kept until the setter runs.
    ''' </summary>
    Private _PpDzGroupID As Integer = 10
    ''' <summary>
    ''' dz注册用户分组
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public WriteOnly Property PpDzGroupID() As Integer
        Set(ByVal value As Integer)
            _PpDzGroupID = value
        End Set
    End Property
    ''' <summary>
    ''' Starts as a non-empty prefix. Assigning Nothing or an empty string replaces it, because the
    ''' setter does no check.
    ''' </summary>
    Private _PpDzCookiesPre As String = "8km_"
    ''' <summary>
    ''' dz前缀
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public WriteOnly Property PpDzCookiesPre() As String
        Set(ByVal value As String)
            _PpDzCookiesPre = value
        End Set
    End Property
End Class
End Namespace
