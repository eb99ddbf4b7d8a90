Namespace Model
#Region "XDNT_Userfields"
''' <summary>
''' XDNT_Userfields
''' </summary>
Public Class dnt_userfields
    ''' <summary>
    ''' uid is Integer, the same type as dnt_users.uid.
    ''' </summary>
    Public WriteOnly Property uid() As Integer
        Set(ByVal value As Integer)
            ' The uid is stored exactly as given, with no check. Zero and negative numbers are
            ' accepted, and because an Integer field starts at 0, a record whose uid was never set
            ' looks the same as one set to 0.
            _uid = value
        End Set
    End Property
    Public WriteOnly Property website() As String
        Set(ByVal value As String)
            ' Each String setter stores its value unchanged, with no trimming or format check. A
            ' String field that was never set holds Nothing.
            _website = value
        End Set
    End Property
    Public WriteOnly Property icq() As String
        Set(ByVal value As String)
            _icq = value
        End Set
    End Property
    Public WriteOnly Property qq() As String
        Set(ByVal value As String)
            _qq = value
        End Set
    End Property
    Public WriteOnly Property yahoo() As String
        Set(ByVal value As String)
            _yahoo = value
        End Set
    End Property
    Public WriteOnly Property msn() As String
        Set(ByVal value As String)
            _msn = value
        End Set
    End Property
    Public WriteOnly Property skype() As String
        Set(ByVal value As String)
            _skype = value
        End Set
    End Property
    Public WriteOnly Property location() As String
        Set(ByVal value As String)
            _location = value
        End Set
    End Property
    Public WriteOnly Property customstatus() As String
        Set(ByVal value As String)
            _customstatus = value
        End Set
    End Property
    Public WriteOnly Property avatar() As String
        Set(ByVal value As String)
            ' The avatar is stored separately from avatarwidth and avatarheight. Setting one does
            ' not change the others, so a new avatar keeps the old width and height until those
            ' are set too.
            _avatar = value
        End Set
    End Property
    ''' <summary>
    ''' avatarwidth and avatarheight are 0 unless set.
    ''' </summary>
    Public WriteOnly Property avatarwidth() As Integer
        Set(ByVal value As Integer)
            ' Any Integer is accepted here, including 0 and negative values.
            _avatarwidth = value
        End Set
    End Property
    Public WriteOnly Property avatarheight() As Integer
        Set(ByVal value As Integer)
            _avatarheight = value
        End Set
    End Property
    Public WriteOnly Property medals() As String
        Set(ByVal value As String)
            _medals = value
        End Set
    End Property
    Public WriteOnly Property bio() As String
        Set(ByVal value As String)
            _bio = value
        End Set
    End Property
    Public WriteOnly Property signature() As String
        Set(ByVal value As String)
            _signature = value
        End Set
    End Property
    Public WriteOnly Property sightml() As String
        Set(ByVal value As String)
            ' The sightml and signature values are independent. Setting signature does not fill or
            ' refresh sightml, so the caller must set both when either changes.
            _sightml = value
        End Set
    End Property
    Public WriteOnly Property authstr() As String
        Set(ByVal value As String)
            ' The authstr, authtime and authflag values are set one by one, and no order between
            ' them is required. Setting only authstr leaves authtime at DateTime.MinValue and
            ' authflag at 0.
            _authstr = value
        End Set
    End Property
    ''' <summary>
    ''' If authtime is not set, it holds DateTime.MinValue.
    ''' </summary>
    Public WriteOnly Property authtime() As DateTime
        Set(ByVal value As DateTime)
            ' The whole DateTime value is kept, including its Kind, so local and UTC times are
            ' stored as passed.
            _authtime = value
        End Set
    End Property
    ''' <summary>
    ''' authflag is Short, holding only -32,768 to 32,767.
    ''' </summary>
    Public WriteOnly Property authflag() As Short
        Set(ByVal value As Short)
            _authflag = value
        End Set
    End Property
    Public WriteOnly Property realname() As String
        Set(ByVal value As String)
            _realname = value
        End Set
    End Property
    Public WriteOnly Property idcard() As String
        Set(ByVal value As String)
            ' Because idcard is a String, leading zeros and letters are kept. For example, "0012"
            ' stays "0012" and does not become 12.
            _idcard = value
        End Set
    End Property
    Public WriteOnly Property mobile() As String
        Set(ByVal value As String)
            ' The mobile and phone values are also Strings, so a leading "+" or "0" survives and
            ' no digit check is made.
            _mobile = value
        End Set
    End Property
    Public WriteOnly Property phone() As String
        Set(ByVal value As String)
            _phone = value
        End Set
    End Property

    ''' <summary>
    ''' Runs once before first use. If Startup throws, every later use of dnt_userfields fails with
    ''' TypeInitializationException.
    ''' </summary>
    Shared Sub New()
        ' The runtime runs this shared constructor at most once per application domain. Other
        ' threads that touch the class while Startup is running wait for it to finish.
        InfaceValtaLor.Startup()
    End Sub

#Region "Private fields"
    ''' <summary>
    ''' Each field is written only by the setter of the same name without the underscore. Fields
    ''' that are never set keep their type defaults.
    ''' </summary>
    Private _uid As Integer
    Private _website As String
    Private _icq As String
    Private _qq As String
    Private _yahoo As String
    Private _msn As String
    Private _skype As String
    Private _location As String
    Private _customstatus As String
    Private _avatar As String
    Private _avatarwidth As Integer
    Private _avatarheight As Integer
    Private _medals As String
    Private _bio As String
    Private _signature As String
    Private _sightml As String
    Private _authstr As String
    Private _authtime As DateTime
    Private _authflag As Short
    Private _realname As String
    Private _idcard As String
    Private _mobile As String
    Private _phone As String
#End Region

End Class

#End Region
End Namespace
