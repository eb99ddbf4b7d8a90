Imports System.Data.SqlClient
Imports ValtaLor.Data.Provider


Namespace Model
    ''' <summary>
    ''' Holds one scraping rule. Every property is write-only, so a value set here cannot be read
    ''' back through this class. Unset fields keep their type defaults: Nothing for strings, False
    ''' for Booleans, 0 for id and rulecharset, and Date.MinValue for ruletime.
    ''' </summary>
    Public Class Ws_GetDataRule
#Region " 变量定义 "
        ''' <summary>
        ''' id is 0 until set, and a negative value passes the setter unchanged.
        ''' </summary>
        Private _id As Integer
        Private _ruletitle As String
        ''' <summary>
        ''' The setter accepts any Date with no check. A rule explicitly given Date.MinValue is
        ''' stored identically to one never given a time.
        ''' </summary>
        Private _ruletime As Date
        ''' <summary>
        ''' rulecharset is an Integer, not an encoding name, and a rule that never sets it carries
        ''' 0.
        ''' </summary>
        Private _rulecharset As Integer
        ''' <summary>
        ''' rulegourl is a plain string. Its setter does not parse, trim or validate it.
        ''' </summary>
        Private _rulegourl As String
        ''' <summary>
        ''' ruleaa and ruleab are two separate strings with no Boolean partner. Each has its own
        ''' setter, and neither affects the other.
        ''' </summary>
        Private _ruleaa As String
        Private _ruleab As String
        ''' <summary>
        ''' Most text fields from here on are paired with a Boolean whose name adds a trailing a.
        ''' Each half has its own setter, and nothing in this class keeps a pair consistent.
        ''' </summary>
        Private _rulebookurl As String
        ''' <summary>
        ''' A flag defaults to False, so a pair whose text is set but whose flag is not still
        ''' carries False beside it.
        ''' </summary>
        Private _rulebookurla As Boolean
        Private _rulebooktitle As String
        Private _rulebooktitlea As Boolean
        Private _rulebooktclass As String
        Private _rulebooktclassa As Boolean
        Private _rulebooknclass As String
        Private _rulebooknclassa As Boolean
        Private _rulebookauthor As String
        Private _rulebookauthora As Boolean
        Private _rulebookstate As String
        Private _rulebookstatea As Boolean
        Private _rulebooksum As String
        Private _rulebooksuma As Boolean
        Private _rulebookimg As String
        Private _rulebookimga As Boolean
        Private _rulebookrole As String
        Private _rulebookrolea As Boolean
        Private _rulebookvolumeurl As String
        Private _rulebookvolumeurla As Boolean
        Private _rulebookvolume As String
        Private _rulebookvolumea As Boolean
        ''' <summary>
        ''' rulebookerr has no Boolean partner, unlike the fields around it.
        ''' </summary>
        Private _rulebookerr As String
        ''' <summary>
        ''' rulebookchapterlisturl and rulebookchapterlist both stand without a Boolean partner,
        ''' like rulebookerr.
        ''' </summary>
        Private _rulebookchapterlisturl As String
        Private _rulebookchapterlist As String
        ''' <summary>
        ''' Here the flag rulebookchapterurla is declared before the string it pairs with. The
        ''' pairing is by name only, not by position.
        ''' </summary>
        Private _rulebookchapterurla As Boolean
        ''' <summary>
        ''' Declaration order has no effect on behavior. Setting this string and its flag in either
        ''' order gives the same state.
        ''' </summary>
        Private _rulebookchapterurl As String
        ''' <summary>
        ''' rulebookchapterrealurl has two flags, one ending in b and one in a, and each is set
        ''' separately.
        ''' </summary>
        Private _rulebookchapterrealurlb As Boolean
        Private _rulebookchapterrealurl As String
        Private _rulebookchapterrealurla As Boolean
        ''' <summary>
        ''' rulebookvolumetitleyes, rulebookvolumetitleset, rulebookvolumetitle and
        ''' rulebookvolumetitlea are four independent fields. Setting one leaves the others at their
        ''' defaults.
        ''' </summary>
        Private _rulebookvolumetitleyes As Boolean
        Private _rulebookvolumetitleset As String
        Private _rulebookvolumetitle As String
        Private _rulebookvolumetitlea As Boolean
        ''' <summary>
        ''' rulebookchaptertype pairs with rulebookchaptertypea in the usual order, string first and
        ''' flag second.
        ''' </summary>
        Private _rulebookchaptertype As String
        Private _rulebookchaptertypea As Boolean
        ''' <summary>
        ''' rulebookchapterimg has no flag of its own.
        ''' </summary>
        Private _rulebookchapterimg As String
        ''' <summary>
        ''' replacetext and replaceregtext are both Nothing until set. Neither is compiled, parsed
        ''' or checked here.
        ''' </summary>
        Private _replacetext As String
        Private _replaceregtext As String
        ''' <summary>
        ''' This is the only field here with a non-default initializer. A rule that never sets
        ''' replacebooksum holds the text "0", not Nothing.
        ''' </summary>
        Private _replacebooksum As String = "0"
#End Region

#Region " 属性 "
        ''' <summary>
        ''' Every setter in this region does a single assignment and reads no other field. The many
        ''' properties can be set in any order, and the result depends only on the last value given
        ''' to each.
        ''' </summary>
        Public WriteOnly Property id() As Integer
            Set(ByVal Value As Integer)
                _id = Value
            End Set
        End Property
        Public WriteOnly Property ruletitle() As String
            Set(ByVal Value As String)
                _ruletitle = Value
            End Set
        End Property
        ''' <summary>
        ''' ruletime is stored as given. Nothing here converts it to another time zone or compares
        ''' it with the current time.
        ''' </summary>
        Public WriteOnly Property ruletime() As Date
            Set(ByVal Value As Date)
                _ruletime = Value
            End Set
        End Property
        ''' <summary>
        ''' rulecharset takes any Integer. Nothing here maps it to an Encoding or rejects an unknown
        ''' number.
        ''' </summary>
        Public WriteOnly Property rulecharset() As Integer
            Set(ByVal Value As Integer)
                _rulecharset = Value
            End Set
        End Property
        ''' <summary>
        ''' Any string, including an empty one or Nothing, replaces the previous rulegourl.
        ''' </summary>
        Public WriteOnly Property rulegourl() As String
            Set(ByVal Value As String)
                _rulegourl = Value
            End Set
        End Property
        Public WriteOnly Property ruleaa() As String
            Set(ByVal Value As String)
                _ruleaa = Value
            End Set
        End Property
        Public WriteOnly Property ruleab() As String
            Set(ByVal Value As String)
                _ruleab = Value
            End Set
        End Property
        Public WriteOnly Property rulebookurl() As String
            Set(ByVal Value As String)
                _rulebookurl = Value
            End Set
        End Property
        ''' <summary>
        ''' Setting rulebookurla leaves rulebookurl untouched, and the reverse is also true. The
        ''' same holds for every text-and-flag pair below.
        ''' </summary>
        Public WriteOnly Property rulebookurla() As Boolean
            Set(ByVal Value As Boolean)
                _rulebookurla = Value
            End Set
        End Property
        ''' <summary>
        ''' The string setters in the pairs below store their text verbatim, with no trimming, so
        ''' leading and trailing spaces are kept.
        ''' </summary>
        Public WriteOnly Property rulebooktitle() As String
            Set(ByVal Value As String)
                _rulebooktitle = Value
            End Set
        End Property
        Public WriteOnly Property rulebooktitlea() As Boolean
            Set(ByVal Value As Boolean)
                _rulebooktitlea = Value
            End Set
        End Property
        Public WriteOnly Property rulebooktclass() As String
            Set(ByVal Value As String)
                _rulebooktclass = Value
            End Set
        End Property
        Public WriteOnly Property rulebooktclassa() As Boolean
            Set(ByVal Value As Boolean)
                _rulebooktclassa = Value
            End Set
        End Property
        Public WriteOnly Property rulebooknclass() As String
            Set(ByVal Value As String)
                _rulebooknclass = Value
            End Set
        End Property
        Public WriteOnly Property rulebooknclassa() As Boolean
            Set(ByVal Value As Boolean)
                _rulebooknclassa = Value
            End Set
        End Property
        Public WriteOnly Property rulebookauthor() As String
            Set(ByVal Value As String)
                _rulebookauthor = Value
            End Set
        End Property
        Public WriteOnly Property rulebookauthora() As Boolean
            Set(ByVal Value As Boolean)
                _rulebookauthora = Value
            End Set
        End Property
        Public WriteOnly Property rulebookstate() As String
            Set(ByVal Value As String)
                _rulebookstate = Value
            End Set
        End Property
        Public WriteOnly Property rulebookstatea() As Boolean
            Set(ByVal Value As Boolean)
                _rulebookstatea = Value
            End Set
        End Property
        Public WriteOnly Property rulebooksum() As String
            Set(ByVal Value As String)
                _rulebooksum = Value
            End Set
        End Property
        Public WriteOnly Property rulebooksuma() As Boolean
            Set(ByVal Value As Boolean)
                _rulebooksuma = Value
            End Set
        End Property
        Public WriteOnly Property rulebookimg() As String
            Set(ByVal Value As String)
                _rulebookimg = Value
            End Set
        End Property
        Public WriteOnly Property rulebookimga() As Boolean
            Set(ByVal Value As Boolean)
                _rulebookimga = Value
            End Set
        End Property
        Public WriteOnly Property rulebookrole() As String
            Set(ByVal Value As String)
                _rulebookrole = Value
            End Set
        End Property
        Public WriteOnly Property rulebookrolea() As Boolean
            Set(ByVal Value As Boolean)
                _rulebookrolea = Value
            End Set
        End Property
        ''' <summary>
        ''' rulebookvolumeurl and rulebookvolume form two separate pairs, each with its own flag.
        ''' Setting one pair leaves the other pair as it was.
        ''' </summary>
        Public WriteOnly Property rulebookvolumeurl() As String
            Set(ByVal Value As String)
                _rulebookvolumeurl = Value
            End Set
        End Property
        Public WriteOnly Property rulebookvolumeurla() As Boolean
            Set(ByVal Value As Boolean)
                _rulebookvolumeurla = Value
            End Set
        End Property
        Public WriteOnly Property rulebookvolume() As String
            Set(ByVal Value As String)
                _rulebookvolume = Value
            End Set
        End Property
        Public WriteOnly Property rulebookvolumea() As Boolean
            Set(ByVal Value As Boolean)
                _rulebookvolumea = Value
            End Set
        End Property
        ''' <summary>
        ''' rulebookerr is set like the other strings, and Nothing is accepted.
        ''' </summary>
        Public WriteOnly Property rulebookerr() As String
            Set(ByVal Value As String)
                _rulebookerr = Value
            End Set
        End Property
        Public WriteOnly Property rulebookchapterlisturl() As String
            Set(ByVal Value As String)
                _rulebookchapterlisturl = Value
            End Set
        End Property
        Public WriteOnly Property rulebookchapterlist() As String
            Set(ByVal Value As String)
                _rulebookchapterlist = Value
            End Set
        End Property
        ''' <summary>
        ''' This flag setter behaves like the others. It stores only the Boolean and does not read
        ''' or change rulebookchapterurl.
        ''' </summary>
        Public WriteOnly Property rulebookchapterurla() As Boolean
            Set(ByVal Value As Boolean)
                _rulebookchapterurla = Value
            End Set
        End Property
        Public WriteOnly Property rulebookchapterurl() As String
            Set(ByVal Value As String)
                _rulebookchapterurl = Value
            End Set
        End Property
        ''' <summary>
        ''' The b flag is declared before its string and the a flag after it. Both are plain
        ''' Booleans, and neither setter looks at the other.
        ''' </summary>
        Public WriteOnly Property rulebookchapterrealurlb() As Boolean
            Set(ByVal Value As Boolean)
                _rulebookchapterrealurlb = Value
            End Set
        End Property
        Public WriteOnly Property rulebookchapterrealurl() As String
            Set(ByVal Value As String)
                _rulebookchapterrealurl = Value
            End Set
        End Property
        Public WriteOnly Property rulebookchapterrealurla() As Boolean
            Set(ByVal Value As Boolean)
                _rulebookchapterrealurla = Value
            End Set
        End Property
        ''' <summary>
        ''' This is the only flag here whose name ends in yes rather than a. It is an ordinary
        ''' Boolean setter with no side effects on the volume-title strings.
        ''' </summary>
        Public WriteOnly Property rulebookvolumetitleyes() As Boolean
            Set(ByVal Value As Boolean)
                _rulebookvolumetitleyes = Value
            End Set
        End Property
        ''' <summary>
        ''' rulebookvolumetitleset is a string, not a Boolean, even though it sits among flags. Its
        ''' setter accepts Nothing like any other string.
        ''' </summary>
        Public WriteOnly Property rulebookvolumetitleset() As String
            Set(ByVal Value As String)
                _rulebookvolumetitleset = Value
            End Set
        End Property
        Public WriteOnly Property rulebookvolumetitle() As String
            Set(ByVal Value As String)
                _rulebookvolumetitle = Value
            End Set
        End Property
        Public WriteOnly Property rulebookvolumetitlea() As Boolean
            Set(ByVal Value As Boolean)
                _rulebookvolumetitlea = Value
            End Set
        End Property
        Public WriteOnly Property rulebookchaptertype() As String
            Set(ByVal Value As String)
                _rulebookchaptertype = Value
            End Set
        End Property
        Public WriteOnly Property rulebookchaptertypea() As Boolean
            Set(ByVal Value As Boolean)
                _rulebookchaptertypea = Value
            End Set
        End Property
        ''' <summary>
        ''' rulebookchapterimg is stored with no flag and no check, so its value stands alone in the
        ''' object.
        ''' </summary>
        Public WriteOnly Property rulebookchapterimg() As String
            Set(ByVal Value As String)
                _rulebookchapterimg = Value
            End Set
        End Property
        ''' <summary>
        ''' replacetext is stored verbatim, and an empty string and Nothing stay distinct.
        ''' </summary>
        Public WriteOnly Property replacetext() As String
            Set(ByVal Value As String)
                _replacetext = Value
            End Set
        End Property
        ''' <summary>
        ''' replaceregtext is kept as given. No pattern syntax is checked when it is set.
        ''' </summary>
        Public WriteOnly Property replaceregtext() As String
            Set(ByVal Value As String)
                _replaceregtext = Value
            End Set
        End Property
        ''' <summary>
        ''' Assigning Nothing here replaces the "0" default with Nothing. To keep the default, leave
        ''' the property unset.
        ''' </summary>
        Public WriteOnly Property replacebooksum() As String
            Set(ByVal Value As String)
                ' Any string, including an empty one, replaces the initial "0". Through this class
                ' the default can only be restored by setting "0" again.
                _replacebooksum = Value
            End Set
        End Property
#End Region
    End Class
End Namespace
