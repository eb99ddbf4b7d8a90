Namespace Model

#Region "XDNT_Users"
''' <summary>
''' XDNT_Users
''' </summary>
Public Class dnt_users
    ''' <summary>
    ''' uid is Integer while the userid fields on the other records are Long. A user id of
    ''' 3,000,000,000 cannot be placed here.
    ''' </summary>
    Public WriteOnly Property uid() As Integer
        Set(ByVal value As Integer)
            ' A Long user id from another record must be narrowed to fit here. For example,
            ' CInt(3000000000L) throws OverflowException instead of storing a wrapped value.
            _uid = value
        End Set
    End Property
    Public WriteOnly Property username() As String
        Set(ByVal value As String)
            _username = value
        End Set
    End Property
    Public WriteOnly Property nickname() As String
        Set(ByVal value As String)
            _nickname = value
        End Set
    End Property
    Public WriteOnly Property password() As String
        Set(ByVal value As String)
            ' The password is stored exactly as passed. Any transformation of it must happen
            ' before this setter is called.
            _password = value
        End Set
    End Property
    Public WriteOnly Property secques() As String
        Set(ByVal value As String)
            _secques = value
        End Set
    End Property
    Public WriteOnly Property spaceid() As Integer
        Set(ByVal value As Integer)
            _spaceid = value
        End Set
    End Property
    Public WriteOnly Property gender() As Integer
        Set(ByVal value As Integer)
            ' The gender and adminid values are plain Integers with no allowed set of values, so
            ' 0, negative and large numbers are all stored.
            _gender = value
        End Set
    End Property
    Public WriteOnly Property adminid() As Integer
        Set(ByVal value As Integer)
            _adminid = value
        End Set
    End Property
    ''' <summary>
    ''' groupid is Short, holding only -32,768 to 32,767, while Ws_UserGroup.id is Integer. A group
    ''' id of 40,000 fits there but not here.
    ''' </summary>
    Public WriteOnly Property groupid() As Short
        Set(ByVal value As Short)
            ' Narrowing with CShort fails loudly. CShort(40000) throws OverflowException rather
            ' than storing a negative number.
            _groupid = value
        End Set
    End Property
    Public WriteOnly Property groupexpiry() As Integer
        Set(ByVal value As Integer)
            ' The groupexpiry value is an Integer and has no tie to the DateTime fields. Nothing
            ' converts it or compares it with joindate or lastvisit.
            _groupexpiry = value
        End Set
    End Property
    Public WriteOnly Property extgroupids() As String
        Set(ByVal value As String)
            ' The group ids are kept as one String. Nothing here splits or parses it, so the list
            ' format is left to the code that writes and reads it.
            _extgroupids = value
        End Set
    End Property
    ''' <summary>
    ''' regip and lastip are plain strings, and nothing here checks their format.
    ''' </summary>
    Public WriteOnly Property regip() As String
        Set(ByVal value As String)
            _regip = value
        End Set
    End Property
    ''' <summary>
    ''' Any DateTime field here that is not set holds DateTime.MinValue.
    ''' </summary>
    Public WriteOnly Property joindate() As DateTime
        Set(ByVal value As DateTime)
            _joindate = value
        End Set
    End Property
    Public WriteOnly Property lastip() As String
        Set(ByVal value As String)
            ' The lastip value is stored independently of regip. Setting lastip does not change
            ' regip.
            _lastip = value
        End Set
    End Property
    Public WriteOnly Property lastvisit() As DateTime
        Set(ByVal value As DateTime)
            ' The lastvisit, lastactivity and lastpost values are set separately. Nothing keeps
            ' them in order, either among themselves or relative to joindate.
            _lastvisit = value
        End Set
    End Property
    Public WriteOnly Property lastactivity() As DateTime
        Set(ByVal value As DateTime)
            _lastactivity = value
        End Set
    End Property
    Public WriteOnly Property lastpost() As DateTime
        Set(ByVal value As DateTime)
            _lastpost = value
        End Set
    End Property
    Public WriteOnly Property lastpostid() As Integer
        Set(ByVal value As Integer)
            ' The lastpostid and lastposttitle values are not derived from lastpost. All three
            ' must be set together to stay consistent.
            _lastpostid = value
        End Set
    End Property
    Public WriteOnly Property lastposttitle() As String
        Set(ByVal value As String)
            _lastposttitle = value
        End Set
    End Property
    Public WriteOnly Property posts() As Integer
        Set(ByVal value As Integer)
            _posts = value
        End Set
    End Property
    ''' <summary>
    ''' digestposts is Short while posts is Integer, so 40,000 fits in posts but not in digestposts.
    ''' </summary>
    Public WriteOnly Property digestposts() As Short
        Set(ByVal value As Short)
            ' Nothing keeps digestposts at or below posts. For example, posts = 10 with
            ' digestposts = 500 is accepted.
            _digestposts = value
        End Set
    End Property
    Public WriteOnly Property oltime() As Integer
        Set(ByVal value As Integer)
            _oltime = value
        End Set
    End Property
    Public WriteOnly Property pageviews() As Integer
        Set(ByVal value As Integer)
            _pageviews = value
        End Set
    End Property
    Public WriteOnly Property credits() As Integer
        Set(ByVal value As Integer)
            ' The credits value is a typed Integer, while the extcredits values below hold an
            ' untyped Object.
            _credits = value
        End Set
    End Property
    ''' <summary>
    ''' These eight are auto-implemented and read/write, unlike every other member of this class.
    ''' Typed Object, they take any value and start as Nothing.
    ''' </summary>
    Public Property extcredits1() As [Object]
    ''' <summary>
    ''' Reading an unset extcreditsN with CInt gives 0, because CInt(Nothing) is 0. A stored String
    ''' such as "abc" would instead make CInt throw InvalidCastException, and a stored Integer comes
    ''' back boxed.
    ''' </summary>
    Public Property extcredits2() As [Object]
    Public Property extcredits3() As [Object]
    Public Property extcredits4() As [Object]
    Public Property extcredits5() As [Object]
    Public Property extcredits6() As [Object]
    Public Property extcredits7() As [Object]
    Public Property extcredits8() As [Object]
    Public WriteOnly Property avatarshowid() As Integer
        Set(ByVal value As Integer)
            _avatarshowid = value
        End Set
    End Property
    Public WriteOnly Property email() As String
        Set(ByVal value As String)
            ' The email value is stored with no format check, and it is independent of showemail.
            _email = value
        End Set
    End Property
    ''' <summary>
    ''' bday is a String, so no date check happens here.
    ''' </summary>
    Public WriteOnly Property bday() As String
        Set(ByVal value As String)
            _bday = value
        End Set
    End Property
    Public WriteOnly Property sigstatus() As Integer
        Set(ByVal value As Integer)
            _sigstatus = value
        End Set
    End Property
    Public WriteOnly Property tpp() As Integer
        Set(ByVal value As Integer)
            ' The tpp and ppp values accept any Integer, including 0 or negative values. No lower
            ' bound is applied.
            _tpp = value
        End Set
    End Property
    Public WriteOnly Property ppp() As Integer
        Set(ByVal value As Integer)
            _ppp = value
        End Set
    End Property
    ''' <summary>
    ''' templateid is Short, holding only -32,768 to 32,767.
    ''' </summary>
    Public WriteOnly Property templateid() As Short
        Set(ByVal value As Short)
            _templateid = value
        End Set
    End Property
    Public WriteOnly Property pmsound() As Integer
        Set(ByVal value As Integer)
            _pmsound = value
        End Set
    End Property
    Public WriteOnly Property showemail() As Integer
        Set(ByVal value As Integer)
            ' The showemail, invisible, newpm and newsletter values are Integers rather than
            ' Booleans, so values such as 2 or -1 are stored as given.
            _showemail = value
        End Set
    End Property
    Public WriteOnly Property invisible() As Integer
        Set(ByVal value As Integer)
            _invisible = value
        End Set
    End Property
    Public WriteOnly Property newpm() As Integer
        Set(ByVal value As Integer)
            _newpm = value
        End Set
    End Property
    Public WriteOnly Property newpmcount() As Integer
        Set(ByVal value As Integer)
            ' The newpmcount value is not tied to newpm. Setting newpmcount to 5 leaves newpm
            ' unchanged.
            _newpmcount = value
        End Set
    End Property
    Public WriteOnly Property accessmasks() As Integer
        Set(ByVal value As Integer)
            ' The accessmasks and onlinestate values are stored as raw Integers, and no bits or
            ' states are interpreted here.
            _accessmasks = value
        End Set
    End Property
    Public WriteOnly Property onlinestate() As Integer
        Set(ByVal value As Integer)
            _onlinestate = value
        End Set
    End Property
    Public WriteOnly Property newsletter() As Integer
        Set(ByVal value As Integer)
            _newsletter = value
        End Set
    End Property

    ''' <summary>
    ''' Runs once before first use. If Startup throws, every later use of dnt_users fails with
    ''' TypeInitializationException.
    ''' </summary>
    Shared Sub New()
        ' The runtime runs this shared constructor at most once per application domain. Threads
        ' that touch dnt_users while Startup is running wait for it to finish.
        InfaceValtaLor.Startup()
    End Sub

#Region "Private fields"
    ''' <summary>
    ''' Each field is written only by the setter of the same name without the underscore. Unset
    ''' fields keep their defaults: 0 for numbers and Nothing for Strings.
    ''' </summary>
    Private _uid As Integer
    Private _username As String
    Private _nickname As String
    Private _password As String
    Private _secques As String
    Private _spaceid As Integer
    Private _gender As Integer
    Private _adminid As Integer
    Private _groupid As Short
    Private _groupexpiry As Integer
    Private _extgroupids As String
    Private _regip As String
    Private _joindate As DateTime
    Private _lastip As String
    Private _lastvisit As DateTime
    Private _lastactivity As DateTime
    Private _lastpost As DateTime
    Private _lastpostid As Integer
    Private _lastposttitle As String
    Private _posts As Integer
    Private _digestposts As Short
    Private _oltime As Integer
    Private _pageviews As Integer
    Private _credits As Integer
    Private _avatarshowid As Integer
    Private _email As String
    Private _bday As String
    Private _sigstatus As Integer
    Private _tpp As Integer
    Private _ppp As Integer
    Private _templateid As Short
    Private _pmsound As Integer
    Private _showemail As Integer
    Private _invisible As Integer
    Private _newpm As Integer
    Private _newpmcount As Integer
    Private _accessmasks As Integer
    Private _onlinestate As Integer
    Private _newsletter As Integer
#End Region

End Class
#End Region
End Namespace
