' Describes one archive job by a file name, a save path, a file list string and a delete flag. The
' values can be passed all at once through the four-argument constructor or set one by one through
' the write-only properties.
Imports System
Namespace Model
    Public Class Ws_Rar
        Private _FileName As String
        Private _SavePath As String
        Private _FileList As String
        ''' <summary>
        ''' _DelFile starts True, so the parameterless constructor leaves the flag True. The
        ''' four-argument constructor overwrites it with its Delete argument.
        ''' </summary>
        Private _DelFile As Boolean = True
        Public Sub New()
        End Sub
        ''' <summary>
        ''' Copies each argument straight into its field. FileNames goes to _FileName, SavePaths to
        ''' _SavePath, FileLists to _FileList and Delete to _DelFile.
        ''' </summary>
        Public Sub New( _
         ByVal FileNames As String, _
         ByVal SavePaths As String, _
         ByVal FileLists As String, _
         ByVal Delete As Boolean _
        )
            _FileName = FileNames
            _SavePath = SavePaths
            _FileList = FileLists
            _DelFile = Delete
        End Sub
        Public WriteOnly Property FileName() As String
            Set(ByVal Value As String)
                _FileName = Value
            End Set
        End Property
        Public WriteOnly Property SavePath() As String
            Set(ByVal Value As String)
                _SavePath = Value
            End Set
        End Property
        Public WriteOnly Property FileList() As String
            Set(ByVal Value As String)
                _FileList = Value
            End Set
        End Property
        Public WriteOnly Property DelFile() As Boolean
            Set(ByVal Value As Boolean)
                _DelFile = Value
            End Set
        End Property
    End Class
End Namespace
