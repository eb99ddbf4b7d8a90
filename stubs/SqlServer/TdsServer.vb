''' <summary>
''' Stand-in for SQL Server, which can't be had here: a TDS listener on 127.0.0.1 that speaks
''' enough of the protocol for Mono's SqlClient (PRELOGIN answered with encryption not supported,
''' LOGIN7, a stored procedure called by RPC or by SQL batch, its rows as COLMETADATA and ROW
''' tokens, DONE with the row count, an ERROR token when the database fails) and hands each call on
''' to PostgreSQL. There the procedures are functions that return rows or their row count. The
''' login's user, password and database are PostgreSQL's.
''' Usage: SqlServer.exe [PORT=14330] [PGHOST=127.0.0.1] [PGPORT=5432]
''' </summary>
Public Module TdsServer

    Public PgHost As String = "127.0.0.1"
    Public PgPort As String = "5432"

    Public Sub Main(ByVal args() As String)
        Dim Port As Integer = If(args.Length > 0, Integer.Parse(args(0)), 14330)
        If args.Length > 1 Then PgHost = args(1)
        If args.Length > 2 Then PgPort = args(2)
        Dim Listener As New TcpListener(IPAddress.Loopback, Port)
        Listener.Start()
        Console.WriteLine("SqlServer stand-in listening on 127.0.0.1:" & Port)
        Do
            Dim Client As TcpClient = Listener.AcceptTcpClient()
            Dim Worker As New Threading.Thread(Sub() Call New TdsSession(Client).Run())
            Worker.IsBackground = True
            Worker.Start()
        Loop
    End Sub

End Module

''' <summary>
''' One client connection and the PostgreSQL connection its login opened.
''' </summary>
Public Class TdsSession

    Private Const Response As Byte = &H4
    Private ReadOnly Client As TcpClient
    Private ReadOnly Net As NetworkStream
    Private Pg As Npgsql.NpgsqlConnection

    Public Sub New(ByVal Client As TcpClient)
        Me.Client = Client
        Net = Client.GetStream()
    End Sub

    Public Sub Run()
        Try
            Do
                Dim Type As Byte
                Dim Message As Byte() = ReadMessage(Type)
                If Message Is Nothing Then Exit Do
                Select Case Type
                    Case &H12 : Send(PreLoginAnswer())
                    Case &H10 : If Not Login(Message) Then Exit Do
                    Case &H3, &H1
                        Dim DoneType As Byte = If(Type = &H3, CByte(&HFE), CByte(&HFD))
                        Try
                            Send(Execute(If(Type = &H3, RpcCall(Message), BatchCall(Message)), DoneType))
                        Catch ex As NotSupportedException
                            Send(Failure(DoneType, 50000, ex.Message))
                        End Try
                    Case &H6 : Send(Done(&HFD, &H20, 0))
                    Case Else : Send(Failure(&HFD, 50000, "TDS message " & Type & " is not served by this stand-in"))
                End Select
            Loop
        Catch ex As IOException
        Finally
            If Pg IsNot Nothing Then Pg.Dispose()
            Client.Close()
        End Try
    End Sub

#Region "Packets"

    Private Function ReadExactly(ByVal Count As Integer) As Byte()
        Dim Buffer(Count - 1) As Byte
        Dim Done As Integer = 0
        While Done < Count
            Dim Got As Integer = Net.Read(Buffer, Done, Count - Done)
            If Got = 0 Then Return Nothing
            Done += Got
        End While
        Return Buffer
    End Function

    ''' <summary>
    ''' A whole message: the packets up to the one whose status has end-of-message set.
    ''' </summary>
    Private Function ReadMessage(ByRef Type As Byte) As Byte()
        Dim Data As New MemoryStream
        Do
            Dim Header As Byte() = ReadExactly(8)
            If Header Is Nothing Then Return Nothing
            Type = Header(0)
            Dim Body As Byte() = ReadExactly(Header(2) * 256 + Header(3) - 8)
            If Body Is Nothing Then Return Nothing
            Data.Write(Body, 0, Body.Length)
            If (Header(1) And 1) = 1 Then Return Data.ToArray()
        Loop
    End Function

    Private Sub Send(ByVal Payload As Byte())
        Dim Offset As Integer = 0
        Dim Number As Byte = 1
        Do
            Dim Size As Integer = Math.Min(4088, Payload.Length - Offset)
            Dim Last As Boolean = Offset + Size = Payload.Length
            Dim Packet(Size + 7) As Byte
            Packet(0) = Response
            Packet(1) = If(Last, CByte(1), CByte(0))
            Packet(2) = CByte((Size + 8) >> 8)
            Packet(3) = CByte((Size + 8) And &HFF)
            Packet(6) = Number
            Array.Copy(Payload, Offset, Packet, 8, Size)
            Net.Write(Packet, 0, Packet.Length)
            Offset += Size
            Number = CByte((Number + 1) Mod 256)
            If Last Then Exit Do
        Loop
    End Sub

#End Region

#Region "Tokens"

    Private Shared Function Concat(ByVal ParamArray Parts As Byte()()) As Byte()
        Dim All As New MemoryStream
        For Each Part As Byte() In Parts
            All.Write(Part, 0, Part.Length)
        Next
        Return All.ToArray()
    End Function

    Private Shared Function UShortLE(ByVal Value As Integer) As Byte()
        Return New Byte() {CByte(Value And &HFF), CByte((Value >> 8) And &HFF)}
    End Function

    ''' <summary>
    ''' A string as B_VARCHAR (a byte of length in characters) or US_VARCHAR (two bytes).
    ''' </summary>
    Private Shared Function VarChar(ByVal Text As String, ByVal Wide As Boolean) As Byte()
        Return Concat(If(Wide, UShortLE(Text.Length), New Byte() {CByte(Text.Length)}), Encoding.Unicode.GetBytes(Text))
    End Function

    ''' <summary>
    ''' A token whose body starts with its length in two bytes.
    ''' </summary>
    Private Shared Function Token(ByVal Type As Byte, ByVal Body As Byte()) As Byte()
        Return Concat(New Byte() {Type}, UShortLE(Body.Length), Body)
    End Function

    ''' <summary>
    ''' DONE (&amp;HFD) or DONEPROC (&amp;HFE); status &amp;H10 says the row count is valid.
    ''' </summary>
    Private Shared Function Done(ByVal Type As Byte, ByVal Status As Integer, ByVal Rows As Long) As Byte()
        Return Concat(New Byte() {Type}, UShortLE(Status), UShortLE(0), BitConverter.GetBytes(Rows))
    End Function

    Private Shared Function ErrorToken(ByVal Number As Integer, ByVal Level As Byte, ByVal Message As String) As Byte()
        Return Token(&HAA, Concat(BitConverter.GetBytes(Number), New Byte() {1, Level}, VarChar(Message, True), _
            VarChar("SqlServer", False), VarChar("", False), BitConverter.GetBytes(1)))
    End Function

    Private Shared Function Failure(ByVal DoneType As Byte, ByVal Number As Integer, ByVal Message As String) As Byte()
        Return Concat(ErrorToken(Number, 16, Message), Done(DoneType, &H2, 0))
    End Function

#End Region

#Region "Login"

    ''' <summary>
    ''' Options VERSION, ENCRYPTION (not supported), INSTOPT and MARS (off), then their data.
    ''' </summary>
    Private Shared Function PreLoginAnswer() As Byte()
        Return New Byte() {0, 0, 21, 0, 6, 1, 0, 27, 0, 1, 2, 0, 28, 0, 1, 4, 0, 29, 0, 1, &HFF, _
            15, 0, 7, &HD0, 0, 0, 2, 0, 0}
    End Function

    Private Shared Function LoginText(ByVal Message As Byte(), ByVal At As Integer) As String
        Return Encoding.Unicode.GetString(Message, BitConverter.ToUInt16(Message, At), BitConverter.ToUInt16(Message, At + 2) * 2)
    End Function

    ''' <summary>
    ''' LOGIN7: opens PostgreSQL as the login's user on its database, and answers LOGINACK, or
    ''' error 18456 when PostgreSQL refuses.
    ''' </summary>
    Private Function Login(ByVal Message As Byte()) As Boolean
        Dim User As String = LoginText(Message, 40)
        Dim Password As Byte() = Encoding.Unicode.GetBytes(LoginText(Message, 44))
        ' The protocol sends each password byte XORed with &HA5 and its nibbles swapped.
        For i As Integer = 0 To Password.Length - 1
            Dim B As Integer = Password(i) Xor &HA5
            Password(i) = CByte(((B << 4) And &HF0) Or (B >> 4))
        Next
        Dim Database As String = LoginText(Message, 68)
        Dim Builder As New Npgsql.NpgsqlConnectionStringBuilder()
        Builder.Host = PgHost
        Builder.Port = Integer.Parse(PgPort)
        Builder.Username = User
        Builder.Password = Encoding.Unicode.GetString(Password)
        Builder.Database = Database
        Try
            Pg = New Npgsql.NpgsqlConnection(Builder.ConnectionString)
            Pg.Open()
        Catch ex As Exception
            Send(Concat(ErrorToken(18456, 14, "Login failed for user '" & User & "'. " & ex.Message), Done(&HFD, &H2, 0)))
            Return False
        End Try
        Dim Ack As Byte() = Token(&HAD, Concat(New Byte() {1, &H74, 0, 0, 4}, VarChar("SqlServer", False), New Byte() {15, 0, 7, &HD0}))
        Dim Env As Byte() = Token(&HE3, Concat(New Byte() {1}, VarChar(Database, False), VarChar("", False)))
        Send(Concat(Env, Ack, Done(&HFD, 0, 0)))
        Return True
    End Function

#End Region

#Region "Calls"

    ''' <summary>
    ''' A stored procedure call: its name and its parameters by name (or "" when given by position).
    ''' </summary>
    Private Class ProcedureCall
        Public Name As String
        Public Names As New List(Of String)
        Public Values As New List(Of Object)
    End Class

    ''' <summary>
    ''' RPC: ALL_HEADERS, the procedure's name, option flags, then each parameter's name, status,
    ''' type and value. Integer and character parameters are read.
    ''' </summary>
    Private Shared Function RpcCall(ByVal M As Byte()) As ProcedureCall
        Dim Result As New ProcedureCall
        Dim At As Integer = BitConverter.ToInt32(M, 0)
        Dim NameLength As Integer = BitConverter.ToUInt16(M, At)
        If NameLength = &HFFFF Then Throw New NotSupportedException("procedure " & BitConverter.ToUInt16(M, At + 2) & " by number")
        Result.Name = Encoding.Unicode.GetString(M, At + 2, NameLength * 2)
        At += 2 + NameLength * 2 + 2
        While At < M.Length
            Dim ParamName As String = Encoding.Unicode.GetString(M, At + 1, M(At) * 2).TrimStart("@"c)
            At += 1 + M(At) * 2 + 1
            Dim Type As Byte = M(At)
            Dim Value As Object
            Select Case Type
                Case &H26 ' INTN: max length, then length and value
                    Dim Length As Integer = M(At + 2)
                    Value = If(Length = 0, DBNull.Value, ReadInteger(M, At + 3, Length))
                    At += 3 + Length
                Case &H38 ' INT4
                    Value = BitConverter.ToInt32(M, At + 1)
                    At += 5
                Case &HE7, &HA7 ' NVARCHAR, VARCHAR: max length, collation, then length and value
                    Dim Length As Integer = BitConverter.ToUInt16(M, At + 8)
                    If Length = &HFFFF Then
                        Value = DBNull.Value
                        At += 10
                    Else
                        Value = If(Type = &HE7, Encoding.Unicode, Encoding.Default).GetString(M, At + 10, Length)
                        At += 10 + Length
                    End If
                Case Else
                    Throw New NotSupportedException("parameter type " & Type)
            End Select
            Result.Names.Add(ParamName)
            Result.Values.Add(Value)
        End While
        Return Result
    End Function

    Private Shared Function ReadInteger(ByVal M As Byte(), ByVal At As Integer, ByVal Length As Integer) As Object
        Select Case Length
            Case 1 : Return CShort(M(At))
            Case 2 : Return BitConverter.ToInt16(M, At)
            Case 4 : Return BitConverter.ToInt32(M, At)
            Case Else : Return BitConverter.ToInt64(M, At)
        End Select
    End Function

    ''' <summary>
    ''' SQL batch: "[EXEC] name [@a = 1, @b = 'x']" or with the values by position.
    ''' </summary>
    Private Shared Function BatchCall(ByVal M As Byte()) As ProcedureCall
        Dim At As Integer = BitConverter.ToInt32(M, 0)
        Dim Text As String = Encoding.Unicode.GetString(M, At, M.Length - At)
        Dim Found As Match = Regex.Match(Text, "^\s*(?:exec(?:ute)?\s+)?([\w.\[\]]+)\s*(.*?)[\s;]*$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
        If Not Found.Success Then Throw New NotSupportedException("batch other than one stored procedure call")
        Dim Result As New ProcedureCall
        Result.Name = Found.Groups(1).Value
        For Each Arg As Match In Regex.Matches(Found.Groups(2).Value, "\G\s*(?:@(\w+)\s*=\s*)?(?:'((?:[^']|'')*)'|(-?\d+))\s*(?:,|$)")
            Result.Names.Add(Arg.Groups(1).Value)
            Result.Values.Add(If(Arg.Groups(3).Success, CObj(Integer.Parse(Arg.Groups(3).Value)), Arg.Groups(2).Value.Replace("''", "'")))
        Next
        Return Result
    End Function

    ''' <summary>
    ''' Calls the procedure's function in PostgreSQL, values as parameters, and answers with the
    ''' rows of a function that returns a set, else with its result as the row count; a failure
    ''' answers with an ERROR token.
    ''' </summary>
    Private Function Execute(ByVal Procedure As ProcedureCall, ByVal DoneType As Byte) As Byte()
        Dim Name As String = Regex.Replace(Procedure.Name, "^(\[?dbo\]?\.)", "", RegexOptions.IgnoreCase).Trim("["c, "]"c)
        If Not Regex.IsMatch(Name, "^\w+$") Then Throw New NotSupportedException("procedure name " & Procedure.Name)
        Try
            Dim Command As New Npgsql.NpgsqlCommand("", Pg)
            Dim Args As New List(Of String)
            For i As Integer = 0 To Procedure.Values.Count - 1
                Dim ArgName As String = Procedure.Names(i)
                If ArgName <> "" AndAlso Not Regex.IsMatch(ArgName, "^\w+$") Then Throw New NotSupportedException("parameter name " & ArgName)
                Command.Parameters.AddWithValue("p" & i, Procedure.Values(i))
                Args.Add(If(ArgName = "", "", ArgName & " => ") & "@p" & i)
            Next
            Dim Invocation As String = Name & "(" & String.Join(", ", Args) & ")"
            Dim Count As Long = 0
            Dim Result As Byte() = New Byte() {}
            If ReturnsSet(Name) Then
                Command.CommandText = "SELECT * FROM " & Invocation
                Result = ResultSet(Command, Count)
                ' Inside a procedure the rows end with DONEINPROC, more to come.
                If DoneType = &HFE Then Result = Concat(Result, Done(&HFF, &H11, Count))
            Else
                Command.CommandText = "SELECT " & Invocation
                Dim Rows As Object = Command.ExecuteScalar()
                Count = If(TypeOf Rows Is Integer OrElse TypeOf Rows Is Long, CLng(Rows), 0)
            End If
            If DoneType = &HFE Then Return Concat(Result, New Byte() {&H79}, BitConverter.GetBytes(0), Done(DoneType, &H10, Count))
            Return Concat(Result, Done(DoneType, &H10, Count))
        Catch ex As Npgsql.NpgsqlException
            Return Failure(DoneType, 50000, ex.Message)
        End Try
    End Function

    Private Function ReturnsSet(ByVal Name As String) As Boolean
        Dim Command As New Npgsql.NpgsqlCommand("SELECT coalesce(bool_or(proretset), false) FROM pg_proc WHERE proname = lower(@name)", Pg)
        Command.Parameters.AddWithValue("name", Name)
        Return CBool(Command.ExecuteScalar())
    End Function

    ''' <summary>
    ''' COLMETADATA with each column's type, then a ROW token a row; Count gets the number of rows.
    ''' </summary>
    Private Shared Function ResultSet(ByVal Command As Npgsql.NpgsqlCommand, ByRef Count As Long) As Byte()
        Dim Data As New MemoryStream
        Using Reader As Npgsql.NpgsqlDataReader = Command.ExecuteReader()
            Dim Types(Reader.FieldCount - 1) As TypeCode
            Dim Part As Byte() = Concat(New Byte() {&H81}, UShortLE(Reader.FieldCount))
            Data.Write(Part, 0, Part.Length)
            For i As Integer = 0 To Reader.FieldCount - 1
                Types(i) = Type.GetTypeCode(Reader.GetFieldType(i))
                ' User type, then the flags: nullable.
                Part = Concat(BitConverter.GetBytes(0), UShortLE(1), TypeInfo(Types(i)), VarChar(Reader.GetName(i), False))
                Data.Write(Part, 0, Part.Length)
            Next
            While Reader.Read()
                Data.WriteByte(&HD1)
                For i As Integer = 0 To Reader.FieldCount - 1
                    Part = ColumnValue(Types(i), Reader.GetValue(i))
                    Data.Write(Part, 0, Part.Length)
                Next
                Count += 1
            End While
        End Using
        Return Data.ToArray()
    End Function

    ''' <summary>
    ''' INTN, BITN, NVARCHAR (with its collation) and DATETIMN, each able to hold NULL.
    ''' </summary>
    Private Shared Function TypeInfo(ByVal Code As TypeCode) As Byte()
        Select Case Code
            Case TypeCode.Int16 : Return New Byte() {&H26, 2}
            Case TypeCode.Int32 : Return New Byte() {&H26, 4}
            Case TypeCode.Int64 : Return New Byte() {&H26, 8}
            Case TypeCode.Boolean : Return New Byte() {&H68, 1}
            Case TypeCode.String : Return Concat(New Byte() {&HE7}, UShortLE(8000), New Byte() {9, 4, &HD0, 0, &H34})
            Case TypeCode.DateTime : Return New Byte() {&H6F, 8}
            Case Else : Throw New NotSupportedException("column type " & Code.ToString())
        End Select
    End Function

    Private Shared Function ColumnValue(ByVal Code As TypeCode, ByVal Value As Object) As Byte()
        If Value Is DBNull.Value Then Return If(Code = TypeCode.String, New Byte() {&HFF, &HFF}, New Byte() {0})
        Select Case Code
            Case TypeCode.Int16 : Return Concat(New Byte() {2}, BitConverter.GetBytes(CShort(Value)))
            Case TypeCode.Int32 : Return Concat(New Byte() {4}, BitConverter.GetBytes(CInt(Value)))
            Case TypeCode.Int64 : Return Concat(New Byte() {8}, BitConverter.GetBytes(CLng(Value)))
            Case TypeCode.Boolean : Return New Byte() {1, If(CBool(Value), CByte(1), CByte(0))}
            Case TypeCode.String
                Dim Text As Byte() = Encoding.Unicode.GetBytes(CStr(Value))
                Return Concat(UShortLE(Text.Length), Text)
            Case Else
                ' Days since 1900-01-01, then the time of day in 1/300 seconds.
                Dim Time As Date = CDate(Value)
                Return Concat(New Byte() {8}, BitConverter.GetBytes(CInt((Time.Date - New Date(1900, 1, 1)).TotalDays)), _
                    BitConverter.GetBytes(CUInt(Math.Floor(Time.TimeOfDay.TotalMilliseconds * 3 / 10))))
        End Select
    End Function

#End Region

End Class
