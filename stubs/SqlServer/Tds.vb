' Stands in for SQL Server: one client connection speaking TDS 7.x ([MS-TDS]); its statements run
' on its own SQLite connection, and results come back typed as SQL Server would type them.
Imports System.IO
Imports System.Net.Sockets
Imports System.Text
Imports System.Globalization
Imports Mono.Data.Sqlite

''' <summary>
''' Each Session serves one connection on its own thread: Run reads a whole TDS message, clears the
''' output buffer O, dispatches on the message type, and Send cuts what the handlers wrote into
''' packets of the negotiated size. A handler that throws has its output replaced by one ERROR token
''' and a DONE with the error bit. Batches and sp_executesql calls reach RunSql, which runs the
''' statements in turn through Translator on the session's SQLite connection and answers with
''' COLMETADATA, ROW and DONE tokens. Par holds one RPC parameter's name, type and value.
''' </summary>
Public Class Par
    Public Name As String, Type As String, Value As Object
End Class

Public Class Session
    Shared LastSpid As Integer = 50
    Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34} ' SQL_Latin1_General_CP1_CI_AS
    Shared ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture
    Shared ReadOnly Day0 As New DateTime(1900, 1, 1)
    ReadOnly Cli As TcpClient, Ns As NetworkStream, O As New MemoryStream
    Dim Db As SqliteConnection, PacketSize As Integer = 4096, NextSize As Integer = 4096, Spid As Integer, TxId As Long, InTx As Boolean

    Sub New(c As TcpClient)
        Cli = c : Ns = c.GetStream() : Spid = Threading.Interlocked.Increment(LastSpid)
    End Sub

    Public Sub Run()
        Try
            Do
                Dim typ, st As Integer
                Dim p = ReadMessage(typ, st)
                If p Is Nothing Then Exit Do
                O.SetLength(0)
                Try
                    If (st And &H8) <> 0 Then ResetSession()
                    Select Case typ
                        Case 18 : PreLogin()
                        Case 16 : Login(p)
                        Case 1
                            Dim h = BitConverter.ToInt32(p, 0) ' ALL_HEADERS
                            RunSql(Encoding.Unicode.GetString(p, h, p.Length - h), New List(Of Par), False)
                        Case 3 : Rpc(p)
                        Case 14 : TransactionRequest(p)
                        Case 6 : Done(&HFD, &H20, 0, 0) ' attention: the request has already been answered
                        Case Else : Throw New SqlFault(50000, "Unsupported TDS message type " & typ & ".")
                    End Select
                Catch ex As Exception
                    O.SetLength(0)
                    ErrorToken(ex)
                    Done(&HFD, 2, 0, 0)
                End Try
                Send()
                PacketSize = NextSize
            Loop
        Catch ex As IOException
        Catch ex As SocketException
        Catch ex As ObjectDisposedException
        Finally
            If Db IsNot Nothing Then Db.Dispose()
            Cli.Close()
        End Try
    End Sub

    ' ---- packets
    Function ReadMessage(ByRef typ As Integer, ByRef st As Integer) As Byte()
        Dim ms As New MemoryStream, h(7) As Byte, first = True
        Do
            If Not ReadFull(h, 8) Then Return Nothing
            Dim len = h(2) * 256 + h(3)
            Dim body(len - 9) As Byte
            If Not ReadFull(body, len - 8) Then Return Nothing
            ms.Write(body, 0, body.Length)
            If first Then typ = h(0) : st = h(1) : first = False
            If (h(1) And 1) <> 0 Then Return ms.ToArray()
        Loop
    End Function

    Function ReadFull(b As Byte(), n As Integer) As Boolean
        Dim got = 0
        While got < n
            Dim r = Ns.Read(b, got, n - got)
            If r <= 0 Then Return False
            got += r
        End While
        Return True
    End Function

    Sub Send()
        Dim data = O.ToArray(), pos = 0, id = 1
        Do
            Dim n = Math.Min(PacketSize - 8, data.Length - pos), last = pos + n >= data.Length
            Dim pk(n + 7) As Byte
            pk(0) = 4 : pk(1) = If(last, 1, 0) : pk(2) = (n + 8) >> 8 : pk(3) = (n + 8) And 255
            pk(4) = (Spid >> 8) And 255 : pk(5) = Spid And 255 : pk(6) = id And 255
            Array.Copy(data, pos, pk, 8, n)
            Ns.Write(pk, 0, pk.Length)
            pos += n : id += 1
            If last Then Exit Do
        Loop
    End Sub

    ' ---- token writers
    Sub B(v As Integer)
        O.WriteByte(CByte(v And 255))
    End Sub
    Sub U16(v As Integer)
        B(v) : B(v >> 8)
    End Sub
    Sub I32(v As Integer)
        O.Write(BitConverter.GetBytes(v), 0, 4)
    End Sub
    Sub Bytes(v As Byte())
        O.Write(v, 0, v.Length)
    End Sub
    Sub BVar(s As String)
        B(s.Length) : Bytes(Encoding.Unicode.GetBytes(s))
    End Sub

    Sub Done(tok As Integer, status As Integer, cmd As Integer, count As Long)
        B(tok) : U16(status) : U16(cmd) : Bytes(BitConverter.GetBytes(count))
    End Sub

    Sub EnvChange(type As Integer, nw As String, old As String)
        B(&HE3) : U16(3 + 2 * (nw.Length + old.Length)) : B(type) : BVar(nw) : BVar(old)
    End Sub

    Sub EnvBytes(type As Integer, nw As Byte(), old As Byte())
        B(&HE3) : U16(3 + nw.Length + old.Length) : B(type) : B(nw.Length) : Bytes(nw) : B(old.Length) : Bytes(old)
    End Sub

    Sub ErrorToken(ex As Exception)
        Dim msg = ex.Message.Trim(), num = 50000
        If TypeOf ex Is SqlFault Then
            num = CType(ex, SqlFault).Number
        Else
            msg = msg.Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries).Last().Trim()
            ' Only these SQLite message fragments map to SQL Server error numbers; any other
            ' failure is reported as 50000, and every error is sent with class 16 and state 1.
            For Each m In {"no such table|208", "no such column|207", "UNIQUE constraint|2627", "NOT NULL constraint|515", "syntax error|102", "locked|1222", "busy|1222"}
                If msg.Contains(m.Split("|"c)(0)) Then num = CInt(m.Split("|"c)(1)) : Exit For
            Next
        End If
        If msg.Length > 2000 Then msg = msg.Substring(0, 2000)
        Const Srv = "EVTE"
        B(&HAA) : U16(4 + 1 + 1 + 2 + msg.Length * 2 + 1 + Srv.Length * 2 + 1 + 4)
        I32(num) : B(1) : B(16) : U16(msg.Length) : Bytes(Encoding.Unicode.GetBytes(msg)) : BVar(Srv) : BVar("") : I32(1)
    End Sub

    ' ---- requests
    Sub PreLogin()
        ' VERSION, ENCRYPTION (2: not supported, so no TLS), INSTOPT, THREADID, MARS (off)
        Dim lens = {6, 1, 1, 0, 1}, off = 26
        For i = 0 To 4
            B(i) : B(off >> 8) : B(off) : B(0) : B(lens(i)) : off += lens(i)
        Next
        B(&HFF)
        Bytes({15, 0, 7, 208, 0, 0}) : B(2) : B(0) : B(0)
    End Sub

    Sub Login(p As Byte())
        Dim ver = BitConverter.ToUInt32(p, 4), size = BitConverter.ToInt32(p, 8)
        If ver < &H72000000UI OrElse ver > &H74000004UI Then ver = &H74000004UI
        ' Only the database name is read from the login record; user name and password are never
        ' checked, unlike SQL Server, which rejects a login whose credentials fail.
        Dim name = Encoding.Unicode.GetString(p, BitConverter.ToUInt16(p, 68), BitConverter.ToUInt16(p, 70) * 2)
        If name = "" AndAlso Databases.Count > 0 Then name = Databases(0).Key
        If Not Databases.Any(Function(d) String.Equals(d.Key, name, StringComparison.OrdinalIgnoreCase)) Then
            Throw New SqlFault(4060, "Cannot open database """ & name & """ requested by the login. The login failed.")
        End If
        Db = OpenDb(name)
        NextSize = If(size < 512 OrElse size > 32767, 4096, size)
        EnvChange(1, name, "master")
        EnvBytes(7, Collation, {})
        Const Prog = "Microsoft SQL Server"
        B(&HAD) : U16(1 + 4 + 1 + Prog.Length * 2 + 4) : B(1)
        B(CInt(ver >> 24)) : B(CInt((ver >> 16) And 255)) : B(CInt((ver >> 8) And 255)) : B(CInt(ver And 255))
        BVar(Prog) : Bytes({15, 0, 7, 208})
        EnvChange(4, NextSize.ToString(Inv), "4096")
        Done(&HFD, 0, 0, 0)
    End Sub

    ' A pooled connection is reused: roll back what the previous user left open.
    Sub ResetSession()
        If InTx Then
            InTx = False
            Try : NonQuery(Db, "ROLLBACK") : Catch : End Try
        End If
        EnvBytes(18, {}, {})
    End Sub

    Sub TransactionRequest(p As Byte())
        Dim req = BitConverter.ToUInt16(p, BitConverter.ToInt32(p, 0))
        Select Case req
            Case 5 ' TM_BEGIN_XACT
                If InTx Then Throw New SqlFault(50000, "A transaction is already open on this connection.")
                ' BEGIN IMMEDIATE takes SQLite's write lock at once, so while this transaction is
                ' open, other sessions' writes wait for it up to the busy timeout, unlike SQL
                ' Server's finer-grained locking.
                NonQuery(Db, "BEGIN IMMEDIATE")
                InTx = True : TxId = (CLng(Spid) << 32) + (TxId And &HFFFFFFFFL) + 1
                EnvBytes(8, BitConverter.GetBytes(TxId), {})
            Case 7, 8 ' TM_COMMIT_XACT, TM_ROLLBACK_XACT
                If InTx Then NonQuery(Db, If(req = 7, "COMMIT", "ROLLBACK"))
                InTx = False
                EnvBytes(If(req = 7, 9, 10), {}, BitConverter.GetBytes(TxId))
            Case Else
                Throw New SqlFault(50000, "Unsupported transaction request " & req & ".")
        End Select
        Done(&HFD, 0, 0, 0)
    End Sub

    Sub Rpc(p As Byte())
        Dim pos = BitConverter.ToInt32(p, 0), nl = BitConverter.ToUInt16(p, pos), proc As String
        pos += 2
        If nl = &HFFFF Then
            Dim id = BitConverter.ToUInt16(p, pos)
            proc = If(id = 10, "sp_executesql", "procedure #" & id) : pos += 2
        Else
            proc = Encoding.Unicode.GetString(p, pos, nl * 2) : pos += nl * 2
        End If
        pos += 2 ' option flags
        Dim pars As New List(Of Par), missing As String = Nothing
        While pos < p.Length AndAlso p(pos) <> &H80 AndAlso p(pos) <> &HFF
            Dim par As New Par, n = p(pos)
            par.Name = Encoding.Unicode.GetString(p, pos + 1, n * 2) : pos += n * 2 + 2 ' name, status flags
            If (p(pos - 1) And 2) <> 0 Then missing = If(missing, par.Name) ' a Nothing value: "use the default"
            par.Value = ReadValue(p, pos, par.Type)
            pars.Add(par)
        End While
        ' Only sp_executesql can be called, with its first parameter as the statement text and its
        ' second as the declarations, which are used only in the error message below; any other
        ' procedure gives error 2812, where SQL Server would run it.
        If Not proc.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) OrElse pars.Count = 0 Then
            Throw New SqlFault(2812, "Could not find stored procedure '" & proc & "'.")
        End If
        If missing IsNot Nothing Then
            Throw New SqlFault(8178, "The parameterized query '(" & CStr(pars(1).Value) & ")" & CStr(pars(0).Value) & "' expects the parameter '" & missing & "', which was not supplied.")
        End If
        RunSql(CStr(pars(0).Value), pars.Skip(2).ToList(), True)
    End Sub

    ' A typed value (TYPE_INFO followed by the value) as a .NET value; ty gets its SQL Server type.
    Function ReadValue(p As Byte(), ByRef pos As Integer, ByRef ty As String) As Object
        Dim t = p(pos), v As Object = DBNull.Value, n As Integer
        pos += 1
        Select Case t
            Case &H26, &H68, &H6D, &H6F, &H6E, &H24 ' INTN BITN FLTN DATETIMN MONEYN GUID
                Dim max = p(pos)
                n = p(pos + 1) : pos += 2
                ' GUID parameters arrive as strings typed nvarchar(36) and MONEYN as
                ' decimal(19,4), where SQL Server keeps uniqueidentifier and money.
                If t = &H26 Then ty = If(max = 8, "bigint", "int") Else ty = {"bit", "float", "datetime", "decimal(19,4)", "nvarchar(36)"}(Array.IndexOf({&H68, &H6D, &H6F, &H6E, &H24}, CInt(t)))
                If n > 0 Then
                    Select Case t * 100 + n
                        Case &H26 * 100 + 1 : v = CInt(p(pos))
                        Case &H26 * 100 + 2 : v = CInt(BitConverter.ToInt16(p, pos))
                        Case &H26 * 100 + 4 : v = BitConverter.ToInt32(p, pos)
                        Case &H26 * 100 + 8 : v = BitConverter.ToInt64(p, pos)
                        Case &H68 * 100 + 1 : v = p(pos) <> 0
                        Case &H6D * 100 + 4 : v = CDbl(BitConverter.ToSingle(p, pos))
                        Case &H6D * 100 + 8 : v = BitConverter.ToDouble(p, pos)
                        Case &H6F * 100 + 4 : v = Day0.AddDays(BitConverter.ToUInt16(p, pos)).AddMinutes(BitConverter.ToUInt16(p, pos + 2))
                        Case &H6F * 100 + 8 : v = Day0.AddDays(BitConverter.ToInt32(p, pos)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(p, pos + 4) / 0.3))
                        Case &H6E * 100 + 4 : v = BitConverter.ToInt32(p, pos) / 10000D
                        Case &H6E * 100 + 8 : v = ((CLng(BitConverter.ToInt32(p, pos)) << 32) Or BitConverter.ToUInt32(p, pos + 4)) / 10000D
                        Case &H24 * 100 + 16 : v = New Guid(p.Skip(pos).Take(16).ToArray()).ToString()
                    End Select
                End If
            Case &H6A, &H6C ' DECIMALN NUMERICN
                Dim sc = p(pos + 2)
                ty = "decimal(" & p(pos + 1) & "," & sc & ")"
                n = p(pos + 3) : pos += 4
                If n > 0 Then v = New Decimal(BitConverter.ToInt32(p, pos + 1), If(n > 5, BitConverter.ToInt32(p, pos + 5), 0),
                                              If(n > 9, BitConverter.ToInt32(p, pos + 9), 0), p(pos) = 0, sc)
            Case &H28, &H2A ' DATEN DATETIME2N
                Dim sc = If(t = &H2A, p(pos), 0)
                If t = &H2A Then pos += 1
                ' DATEN and DATETIME2N are both typed datetime, where SQL Server keeps date and
                ' datetime2.
                n = p(pos) : pos += 1 : ty = "datetime"
                If n > 0 Then
                    Dim tm As Long = 0
                    For k = n - 4 To 0 Step -1 : tm = tm * 256 + p(pos + k) : Next
                    Dim days = p(pos + n - 3) Or (CInt(p(pos + n - 2)) << 8) Or (CInt(p(pos + n - 1)) << 16)
                    v = New DateTime(1, 1, 1).AddDays(days).AddTicks(tm * CLng(10 ^ (7 - sc)))
                End If
            Case &HE7, &HA7, &HEF, &HAF, &HA5, &HAD ' NVARCHAR VARCHAR NCHAR CHAR VARBINARY BINARY
                Dim max = BitConverter.ToUInt16(p, pos), txt = t <> &HA5 AndAlso t <> &HAD, data As Byte() = Nothing
                pos += If(txt, 7, 2)
                If max = &HFFFF Then ' PLP: total length, chunks, zero terminator
                    Dim total = BitConverter.ToUInt64(p, pos)
                    pos += 8
                    If total <> UInt64.MaxValue Then
                        Dim ms As New MemoryStream
                        Do
                            Dim c = BitConverter.ToInt32(p, pos)
                            pos += 4
                            If c = 0 Then Exit Do
                            ms.Write(p, pos, c) : pos += c
                        Loop
                        data = ms.ToArray()
                    End If
                Else
                    n = BitConverter.ToUInt16(p, pos) : pos += 2
                    If n <> &HFFFF Then data = p.Skip(pos).Take(n).ToArray() : pos += n
                End If
                ' Every text parameter is typed nvarchar(4000) whatever length and char or varchar
                ' kind the client declared, unlike SQL Server, which keeps the declared type.
                ty = If(txt, "nvarchar(4000)", "varbinary")
                If data IsNot Nothing Then v = If(Not txt, data, If(t = &HE7 OrElse t = &HEF, Encoding.Unicode, Encoding.GetEncoding(28591)).GetString(data))
                n = 0
            Case Else
                Throw New SqlFault(8016, "Unsupported parameter type 0x" & Hex(t) & ".")
        End Select
        pos += n
        Return v
    End Function

    ' ---- statements
    Sub RunSql(sql As String, pars As List(Of Par), inProc As Boolean)
        Dim idx As New Dictionary(Of String, Integer)(StringComparer.OrdinalIgnoreCase)
        Dim types As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        For i = 0 To pars.Count - 1
            Dim nm = If(pars(i).Name.StartsWith("@"), pars(i).Name, "@" & pars(i).Name)
            idx(nm) = i : types(nm) = pars(i).Type
        Next
        Dim sts = Translator.Statements(sql), failed = False
        For n = 0 To sts.Count - 1
            Dim mark = O.Length
            Try
                Execute(sts(n), pars, idx, types, If(inProc, &HFF, &HFD), inProc OrElse n < sts.Count - 1)
            Catch ex As Exception
                O.SetLength(mark)
                ErrorToken(ex) : failed = True
                Exit For
            End Try
        Next
        If inProc Then
            If Not failed Then B(&H79) : I32(0) ' RETURNSTATUS
            Done(&HFE, If(failed, 2, 0), 0, 0)
        ElseIf failed OrElse sts.Count = 0 Then
            Done(&HFD, If(failed, 2, 0), 0, 0)
        End If
    End Sub

    Sub Execute(st As List(Of Tok), pars As List(Of Par), idx As Dictionary(Of String, Integer), types As Dictionary(Of String, String), tok As Integer, more As Boolean)
        Dim kind = st(0).T.ToUpperInvariant(), mr = If(more, 1, 0)
        Dim names As New List(Of String), decl As New List(Of String), rows As New List(Of Object()), affected As Integer
        Using cmd = Db.CreateCommand()
            cmd.CommandText = Translator.Translate(st, idx, types)
            For i = 0 To pars.Count - 1
                cmd.Parameters.Add(New SqliteParameter("@P" & i, ToSqlite(pars(i).Value)))
            Next
            Using r = cmd.ExecuteReader()
                For i = 0 To r.FieldCount - 1
                    names.Add(r.GetName(i)) : decl.Add(r.GetDataTypeName(i))
                Next
                While r.Read()
                    Dim row(r.FieldCount - 1) As Object
                    For i = 0 To row.Length - 1 : row(i) = RawValue(r, i) : Next
                    rows.Add(row)
                End While
                affected = r.RecordsAffected
            End Using
        End Using
        If names.Count = 0 Then
            Dim code = Array.IndexOf({"INSERT", "DELETE", "UPDATE"}, kind)
            If code >= 0 Then Done(tok, &H10 Or mr, &HC3 + code, affected) Else Done(tok, mr, 0, 0)
            If kind = "CREATE" OrElse kind = "ALTER" OrElse kind = "DROP" Then LoadColumnTypes(Db)
            Return
        End If
        Dim al = Translator.Aliases(st), tys(names.Count - 1) As String
        For i = 0 To names.Count - 1
            Dim ty As String = Nothing
            If decl(i) <> "" Then
                ty = Translator.SqlType(decl(i))
            ElseIf al.ContainsKey(names(i)) Then
                For Each rg In al(names(i))
                    ty = If(ty, Translator.ExprType(st, rg(0), rg(1), al, types))
                Next
            ElseIf names(i).Any(Function(c) Not Translator.IsW(c)) Then
                names(i) = "" ' an expression without a name
            End If
            tys(i) = If(ty, ValueType(rows, i))
            For Each row In rows : row(i) = Conv(row(i), tys(i)) : Next
        Next
        ' COLMETADATA
        B(&H81) : U16(names.Count)
        For i = 0 To names.Count - 1
            ' Every column is reported as nullable whether or not its table allows NULL, unlike
            ' SQL Server, which reports each column's real nullability.
            I32(0) : U16(1) ' user type, flags: nullable
            Dim ty = tys(i), ps = Prec(ty)
            Select Case Base(ty)
                Case "int" : B(&H26) : B(4)
                Case "bigint" : B(&H26) : B(8)
                Case "bit" : B(&H68) : B(1)
                Case "float" : B(&H6D) : B(8)
                Case "decimal" : B(&H6A) : B(17) : B(ps(0)) : B(ps(1))
                Case "datetime" : B(&H6F) : B(8)
                ' Any other type is sent as nvarchar, sized to its declared length or its longest
                ' value and capped at 4000 characters, where SQL Server would send the column's
                ' own type.
                Case Else
                    Dim c = i
                    Dim w = Math.Max(If(ps(0) > 0, ps(0), 1), rows.Select(Function(row) If(IsDBNull(row(c)), 0, CStr(row(c)).Length)).DefaultIfEmpty(0).Max())
                    tys(i) = "nvarchar(" & Math.Min(w, 4000) & ")"
                    B(&HE7) : U16(Math.Min(w, 4000) * 2) : Bytes(Collation)
            End Select
            BVar(names(i))
        Next
        For Each row In rows
            B(&HD1)
            For i = 0 To row.Length - 1 : WriteValue(row(i), tys(i)) : Next
        Next
        Done(tok, &H10 Or mr, &HC1, rows.Count)
    End Sub

    Shared Function RawValue(r As SqliteDataReader, i As Integer) As Object
        Try
            Return r.GetValue(i)
        Catch
            Try : Return r.GetString(i) : Catch : Return DBNull.Value : End Try
        End Try
    End Function

    Shared Function ToSqlite(v As Object) As Object
        If TypeOf v Is DateTime Then Return CDate(v).ToString("yyyy-MM-dd HH:mm:ss.fff", Inv)
        If TypeOf v Is Boolean Then Return If(CBool(v), 1L, 0L)
        If TypeOf v Is Decimal Then
            Dim d = CDec(v)
            Return If(d = Decimal.Truncate(d) AndAlso Math.Abs(d) < 1.0E+18D, CObj(CLng(d)), CObj(CDbl(d)))
        End If
        Return v
    End Function

    Shared Function Base(ty As String) As String
        Dim p = ty.IndexOf("("c)
        Return If(p < 0, ty, ty.Substring(0, p))
    End Function

    Shared Function Prec(ty As String) As Integer()
        Dim m = RegularExpressions.Regex.Match(ty, "\((\d+)(?:,(\d+))?\)")
        Return If(m.Success, {CInt(m.Groups(1).Value), If(m.Groups(2).Success, CInt(m.Groups(2).Value), 0)}, {0, 0})
    End Function

    ' The type of a column that neither the table nor the query text types: from its values.
    Shared Function ValueType(rows As List(Of Object()), i As Integer) As String
        Dim ty As String = Nothing
        For Each row In rows
            Dim v = row(i)
            If TypeOf v Is String Then Return "nvarchar(1)"
            If TypeOf v Is DateTime Then ty = Translator.Higher(ty, "datetime")
            If TypeOf v Is Double OrElse TypeOf v Is Single Then ty = Translator.Higher(ty, "float")
            If TypeOf v Is Decimal Then ty = Translator.Higher(ty, "decimal(38,10)")
            If TypeOf v Is Boolean Then ty = Translator.Higher(ty, "bit")
            If TypeOf v Is Long OrElse TypeOf v Is Integer Then ty = Translator.Higher(ty, If(Math.Abs(CDbl(v)) > Integer.MaxValue, "bigint", "int"))
        Next
        Return If(ty, "int")
    End Function

    ' A stored value converted to the column's type, as SQL Server converts it.
    Shared Function Conv(v As Object, ty As String) As Object
        If v Is Nothing OrElse IsDBNull(v) Then Return DBNull.Value
        Select Case Base(ty)
            Case "int" : Return CInt(Num(v))
            Case "bigint" : Return CLng(Num(v))
            Case "bit" : Return CDbl(Num(v)) <> 0
            Case "float" : Return CDbl(Num(v))
            Case "decimal" : Return Math.Round(CDec(Num(v)), Prec(ty)(1), MidpointRounding.AwayFromZero)
            Case "datetime"
                If TypeOf v Is DateTime Then Return v
                If TypeOf v Is String Then
                    Dim s = CStr(v).Trim(), d As DateTime
                    If s = "" Then Return Day0
                    If DateTime.TryParse(s, Inv, DateTimeStyles.None, d) OrElse DateTime.TryParse(s, CultureInfo.GetCultureInfo("tr-TR"), DateTimeStyles.None, d) Then Return d
                    Throw New SqlFault(241, "Conversion failed when converting date and/or time from character string.")
                End If
                Return Day0.AddDays(CDbl(Num(v)))
            Case Else
                If TypeOf v Is DateTime Then Return CDate(v).ToString("yyyy-MM-dd HH:mm:ss.fff", Inv)
                If TypeOf v Is Boolean Then Return If(CBool(v), "1", "0")
                If TypeOf v Is Byte() Then Return Encoding.Unicode.GetString(CType(v, Byte()))
                Return Convert.ToString(v, Inv)
        End Select
    End Function

    Shared Function Num(v As Object) As Object
        If TypeOf v Is Boolean Then Return If(CBool(v), 1, 0)
        If TypeOf v Is DateTime Then Return (CDate(v) - Day0).TotalDays
        If TypeOf v Is String Then
            Dim s = CStr(v).Trim(), d As Decimal
            If s = "" Then Return 0
            If Decimal.TryParse(s, NumberStyles.Float, Inv, d) Then Return d
            Throw New SqlFault(245, "Conversion failed when converting the nvarchar value '" & s & "' to a numeric type.")
        End If
        Return v
    End Function

    Sub WriteValue(v As Object, ty As String)
        Dim bt = Base(ty)
        If IsDBNull(v) Then
            If bt = "nvarchar" Then U16(&HFFFF) Else B(0)
            Return
        End If
        Select Case bt
            Case "int" : B(4) : I32(CInt(v))
            Case "bigint" : B(8) : Bytes(BitConverter.GetBytes(CLng(v)))
            Case "bit" : B(1) : B(If(CBool(v), 1, 0))
            Case "float" : B(8) : Bytes(BitConverter.GetBytes(CDbl(v)))
            Case "decimal"
                Dim d = CDec(v), m = Math.Abs(d)
                For k = 1 To Prec(ty)(1) : m *= 10D : Next
                Dim bits = Decimal.GetBits(Decimal.Truncate(m))
                B(17) : B(If(d < 0, 0, 1)) : I32(bits(0)) : I32(bits(1)) : I32(bits(2)) : I32(0)
            Case "datetime"
                Dim d = CDate(v), days = (d.Date - Day0).Days, t300 = CLng(Math.Round(d.TimeOfDay.Ticks * 0.3 / 10000))
                If t300 >= 25920000 Then days += 1 : t300 = 0
                B(8) : I32(days) : I32(CInt(t300))
            Case Else
                Dim s = CStr(v)
                ' Longer strings are cut to 4000 characters, whereas SQL Server returns
                ' nvarchar(max) values whole.
                If s.Length > 4000 Then s = s.Substring(0, 4000)
                U16(s.Length * 2) : Bytes(Encoding.Unicode.GetBytes(s))
        End Select
    End Sub
End Class
