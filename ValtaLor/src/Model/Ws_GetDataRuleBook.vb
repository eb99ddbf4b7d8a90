' Carries the values named id, ruleid, ruletitle, bookid, booktitle, getbookid, bookurl, volumeurl
' and getexe. Each one is written through a write-only property into its own field with no
' checking, so a fresh instance holds 0, Nothing or False until assigned.
Namespace Model
Public Class Ws_GetDataRuleBook

    ''' <summary>
    ''' Long, so this field holds values beyond the Integer range that ruleid and bookid allow.
    ''' </summary>
    Private _id As Long
    Public WriteOnly Property id() As Long
        Set(ByVal value As Long)
            _id = value
        End Set
    End Property

    Private _ruleid As Integer
    Public WriteOnly Property ruleid() As Integer
        Set(ByVal value As Integer)
            _ruleid = value
        End Set
    End Property


    Private _ruletitle As String
    Public WriteOnly Property ruletitle() As String
        Set(ByVal value As String)
            _ruletitle = value
        End Set
    End Property


    Private _bookid As Integer
    Public WriteOnly Property bookid() As Integer
        Set(ByVal value As Integer)
            _bookid = value
        End Set
    End Property

    Private _booktitle As String
    Public WriteOnly Property booktitle() As String
        Set(ByVal value As String)
            _booktitle = value
        End Set
    End Property

    ''' <summary>
    ''' getbookid is a String, unlike the Integer bookid, so a non-numeric value is stored as given
    ''' and the two are not kept in step.
    ''' </summary>
    Private _getbookid As String
    Public WriteOnly Property getbookid() As String
        Set(ByVal value As String)
            _getbookid = value
        End Set
    End Property

    Private _bookurl As String
    Public WriteOnly Property bookurl() As String
        Set(ByVal value As String)
            _bookurl = value
        End Set
    End Property
    Private _volumeurl As String
    Public WriteOnly Property volumeurl() As String
        Set(ByVal value As String)
            _volumeurl = value
        End Set
    End Property


    ''' <summary>
    ''' False until assigned; the setter stores the flag unchanged.
    ''' </summary>
    Private _getexe As Boolean
    Public WriteOnly Property getexe() As Boolean
        Set(ByVal value As Boolean)
            _getexe = value
        End Set
    End Property


End Class
End Namespace
