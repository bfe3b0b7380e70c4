' Stands in for SQL Server: turns the T-SQL that this project uses into SQLite SQL and tells the
' SQL Server type of select-list expressions. Small and targeted, token based.
Imports System.Text

Public Class Tok
    Public K As Char ' s string literal, w word, p @parameter, n number, o operator
    Public T As String
    Sub New(k As Char, t As String)
        Me.K = k : Me.T = t
    End Sub
    Function Iz(word As String) As Boolean
        Return K = "w"c AndAlso String.Equals(T, word, StringComparison.OrdinalIgnoreCase)
    End Function
    ' A word without its [] or "" quotes.
    ReadOnly Property Bare As String
        Get
            Return If(K = "w"c AndAlso T.Length > 1 AndAlso (T(0) = "["c OrElse T(0) = """"c), T.Substring(1, T.Length - 2), T)
        End Get
    End Property
End Class

Public Class SqlFault
    Inherits Exception
    Public Number As Integer
    Sub New(number As Integer, text As String)
        MyBase.New(text)
        Me.Number = number
    End Sub
End Class

Public Module Translator
    ReadOnly Hints As String() = {"NOLOCK", "ROWLOCK", "UPDLOCK", "HOLDLOCK", "READPAST", "TABLOCK", "TABLOCKX", "XLOCK", "PAGLOCK", "NOWAIT", "READUNCOMMITTED"}
    ReadOnly ListEnd As String() = {"FROM", "WHERE", "GROUP", "ORDER", "HAVING", "UNION", "INTO"}

    Function IsW(c As Char) As Boolean
        Return Char.IsLetterOrDigit(c) OrElse c = "_"c OrElse c = "#"c OrElse c = "$"c
    End Function

    ' Tokens without white space and comments. String literals lose their N prefix.
    Public Function Tokenize(sql As String) As List(Of Tok)
        Dim r As New List(Of Tok), i = 0, n = sql.Length
        While i < n
            Dim c = sql(i), j = i + 1
            If Char.IsWhiteSpace(c) Then
            ElseIf c = "-"c AndAlso j < n AndAlso sql(j) = "-"c Then
                While j < n AndAlso sql(j) <> vbLf : j += 1 : End While
            ElseIf c = "/"c AndAlso j < n AndAlso sql(j) = "*"c Then
                ' An unclosed block comment here swallows the rest of the text without an error,
                ' whereas SQL Server rejects the batch for a missing end comment mark.
                j = sql.IndexOf("*/", j + 1) : j = If(j < 0, n, j + 2)
            ElseIf c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso j < n AndAlso sql(j) = "'"c) Then
                Dim s = If(c = "'"c, i, j)
                j = s + 1
                Do
                    While j < n AndAlso sql(j) <> "'"c : j += 1 : End While
                    If j + 1 < n AndAlso sql(j + 1) = "'"c Then j += 2 Else Exit Do
                Loop
                ' A string literal with no closing quote runs to the end of the text here, whereas
                ' SQL Server reports an unclosed quotation mark.
                j = Math.Min(j + 1, n)
                r.Add(New Tok("s"c, sql.Substring(s, j - s)))
            ElseIf c = "["c OrElse c = """"c Then
                j = sql.IndexOf(If(c = "["c, "]"c, """"c), j) : j = If(j < 0, n, j + 1)
                r.Add(New Tok("w"c, sql.Substring(i, j - i)))
            ElseIf Char.IsDigit(c) Then
                While j < n AndAlso (IsW(sql(j)) OrElse sql(j) = "."c) : j += 1 : End While
                r.Add(New Tok("n"c, sql.Substring(i, j - i)))
            ElseIf IsW(c) OrElse c = "@"c Then
                While j < n AndAlso (IsW(sql(j)) OrElse sql(j) = "@"c) : j += 1 : End While
                r.Add(New Tok(If(c = "@"c, "p"c, "w"c), sql.Substring(i, j - i)))
            Else
                If j < n AndAlso "<>!|".IndexOf(c) >= 0 AndAlso "=>|".IndexOf(sql(j)) >= 0 Then j += 1
                r.Add(New Tok("o"c, sql.Substring(i, j - i)))
            End If
            i = j
        End While
        Return r
    End Function

    ' The statements of a batch, split at ';'.
    Public Function Statements(sql As String) As List(Of List(Of Tok))
        Dim r As New List(Of List(Of Tok)), cur As New List(Of Tok)
        For Each t In Tokenize(sql)
            If t.K = "o"c AndAlso t.T = ";" Then
                If cur.Count > 0 Then r.Add(cur)
                cur = New List(Of Tok)
            Else
                cur.Add(t)
            End If
        Next
        If cur.Count > 0 Then r.Add(cur)
        Return r
    End Function

    ' Index of the ')' that closes the '(' at index i.
    Function Match(t As List(Of Tok), i As Integer) As Integer
        Dim d = 0
        For j = i To t.Count - 1
            If t(j).K = "o"c AndAlso t(j).T = "(" Then d += 1
            If t(j).K = "o"c AndAlso t(j).T = ")" Then
                d -= 1
                If d = 0 Then Return j
            End If
        Next
        Throw New SqlFault(102, "Incorrect syntax: missing ')'.")
    End Function

    ' Ranges of the comma separated items in [a, b).
    Function Items(t As List(Of Tok), a As Integer, b As Integer) As List(Of Integer())
        Dim r As New List(Of Integer()), s = a, i = a
        While i < b
            If t(i).T = "(" AndAlso t(i).K = "o"c Then
                i = Match(t, i)
            ElseIf t(i).T = "," Then
                r.Add({s, i}) : s = i + 1
            End If
            i += 1
        End While
        r.Add({s, b})
        Return r
    End Function

    Function Text(t As List(Of Tok), a As Integer, b As Integer) As String
        Dim sb As New StringBuilder
        For i = a To b - 1 : sb.Append(t(i).T).Append(" "c) : Next
        Return sb.ToString()
    End Function

    ' SQLite text of a statement. Parameters become @P0, @P1 ... after their index in pars.
    Public Function Translate(t As List(Of Tok), pars As Dictionary(Of String, Integer), ptypes As Dictionary(Of String, String)) As String
        Return Emit(t, 0, t.Count, pars, ptypes)
    End Function

    Function Emit(t As List(Of Tok), a As Integer, b As Integer, pars As Dictionary(Of String, Integer), ptypes As Dictionary(Of String, String)) As String
        Dim sb As New StringBuilder, limit As String = Nothing, i = a
        While i < b
            Dim k = t(i)
            Dim nx = If(i + 1 < b, t(i + 1), New Tok("o"c, ""))
            If k.K = "o"c AndAlso k.T = "(" Then
                Dim e = Match(t, i)
                sb.Append("(").Append(Emit(t, i + 1, e, pars, ptypes)).Append(") ")
                i = e + 1 : Continue While
            ElseIf k.Iz("WITH") AndAlso nx.T = "(" AndAlso i + 2 < b AndAlso Array.IndexOf(Hints, t(i + 2).T.ToUpperInvariant()) >= 0 Then
                i = Match(t, i + 1) + 1 : Continue While
            ElseIf k.Iz("TOP") AndAlso nx.K = "n"c Then
                limit = nx.T : i += 2 : Continue While
            ElseIf k.Iz("TOP") AndAlso nx.T = "(" AndAlso i + 3 < b AndAlso t(i + 2).K = "n"c AndAlso t(i + 3).T = ")" Then
                limit = t(i + 2).T : i += 4 : Continue While
            ElseIf k.Iz("ISNULL") Then
                sb.Append("IFNULL ")
            ElseIf k.Iz("CONVERT") AndAlso nx.T = "(" Then
                Dim e = Match(t, i + 1), args = Items(t, i + 2, e)
                Dim typ = Text(t, args(0)(0), args(0)(1)), ex = Emit(t, args(1)(0), args(1)(1), pars, ptypes)
                ' Only style 111 is honoured; any other CONVERT style is ignored and the value is
                ' just cast, whereas SQL Server formats the value by each of its styles.
                If args.Count > 2 AndAlso Text(t, args(2)(0), args(2)(1)).Trim() = "111" Then
                    ' Style 111 is yyyy/mm/dd; dates are stored as 'yyyy-MM-dd HH:mm:ss.fff'.
                    Dim m = System.Text.RegularExpressions.Regex.Match(typ, "\d+")
                    sb.Append("substr(replace(substr(" & ex & ",1,10),'-','/'),1," & If(m.Success, m.Value, "10") & ") ")
                Else
                    sb.Append("CAST(" & ex & " AS " & typ & ") ")
                End If
                i = e + 1 : Continue While
            ElseIf k.K = "w"c AndAlso nx.T = "." AndAlso i + 2 < b AndAlso t(i + 2).T = "." Then
                sb.Append(k.T).Append(".") : i += 3 : Continue While ' DB..TABLE
            ElseIf k.K = "o"c AndAlso k.T = "+" AndAlso Concat(t, i, ptypes) Then
                sb.Append("|| ")
            ElseIf k.K = "p"c Then
                ' Every @@ name is refused here, while SQL Server defines system functions such as
                ' @@ROWCOUNT and @@IDENTITY.
                If k.T.StartsWith("@@") OrElse pars Is Nothing OrElse Not pars.ContainsKey(k.T) Then
                    Throw New SqlFault(137, "Must declare the scalar variable """ & k.T & """.")
                End If
                sb.Append("@P" & pars(k.T) & " ")
            Else
                sb.Append(k.T).Append(" "c)
            End If
            i += 1
        End While
        If limit IsNot Nothing Then sb.Append(" LIMIT " & limit)
        Return sb.ToString()
    End Function

    ' The SQL Server type of the operand before (dir < 0) or after (dir > 0) index j: a token,
    ' a qualified column, a parenthesised group or a function call.
    Function OperandType(t As List(Of Tok), j As Integer, dir As Integer, ptypes As Dictionary(Of String, String)) As String
        If j < 0 OrElse j >= t.Count Then Return Nothing
        Dim s = j, e = j + 1
        If dir < 0 AndAlso t(j).T = ")" AndAlso t(j).K = "o"c Then
            Dim d = 0
            For s = j To 0 Step -1
                If t(s).T = ")" AndAlso t(s).K = "o"c Then d += 1
                If t(s).T = "(" AndAlso t(s).K = "o"c Then d -= 1
                If d = 0 Then Exit For
            Next
            If s > 0 AndAlso t(s - 1).K = "w"c Then s -= 1
        ElseIf dir > 0 AndAlso t(j).K = "w"c AndAlso j + 2 < t.Count AndAlso t(j + 1).T = "." Then
            e = j + 3
        ElseIf dir > 0 AndAlso (t(j).T = "(" OrElse (t(j).K = "w"c AndAlso j + 1 < t.Count AndAlso t(j + 1).T = "(")) Then
            e = Match(t, If(t(j).T = "(", j, j + 1)) + 1
        End If
        Return ExprType(t, Math.Max(s, 0), e, New Dictionary(Of String, List(Of Integer()))(), ptypes)
    End Function

    ' '+' concatenates when one side is a string and neither side is a number or a date.
    Function Concat(t As List(Of Tok), i As Integer, ptypes As Dictionary(Of String, String)) As Boolean
        Dim l = Rank(OperandType(t, i - 1, -1, ptypes)), r = Rank(OperandType(t, i + 1, 1, ptypes))
        Return (l = 0 OrElse l = 1 OrElse r = 0 OrElse r = 1) AndAlso l < 2 AndAlso r < 2
    End Function

    ' ---- SQL Server types: "int", "bigint", "bit", "float", "decimal(p,s)", "datetime", "nvarchar(n)".
    Public Function SqlType(decl As String) As String
        Dim d = decl.ToUpperInvariant().Replace(" ", "")
        Dim m = System.Text.RegularExpressions.Regex.Match(d, "\((\d+)(?:,(\d+))?\)")
        Dim n1 = If(m.Success, CInt(m.Groups(1).Value), -1), n2 = If(m.Success AndAlso m.Groups(2).Success, CInt(m.Groups(2).Value), 0)
        If d.StartsWith("BIGINT") Then Return "bigint"
        If d.StartsWith("BIT") Then Return "bit"
        If d.Contains("INT") Then Return "int"
        If d.StartsWith("NUMERIC") OrElse d.StartsWith("DECIMAL") Then Return "decimal(" & If(n1 > 0, n1, 18) & "," & n2 & ")"
        If d.Contains("MONEY") Then Return "decimal(19,4)"
        If d.StartsWith("FLOAT") OrElse d.StartsWith("REAL") OrElse d.StartsWith("DOUBLE") Then Return "float"
        If d.Contains("DATE") OrElse d.StartsWith("TIME") Then Return "datetime"
        ' Any unrecognised declaration and any length over 4000, nvarchar(max) included, becomes
        ' nvarchar(4000), and varchar(10) comes back as nvarchar(10), unlike SQL Server.
        Return "nvarchar(" & If(n1 > 0 AndAlso n1 <= 4000, n1, 4000) & ")"
    End Function

    ReadOnly Order As String() = {"varchar", "nvarchar", "bit", "int", "bigint", "decimal", "float", "datetime"}

    Function Rank(ty As String) As Integer
        If ty Is Nothing Then Return -1
        Dim p = ty.IndexOf("("c)
        Return Array.IndexOf(Order, If(p < 0, ty, ty.Substring(0, p)))
    End Function

    ' The type of higher precedence, as SQL Server picks it for CASE, ISNULL and arithmetic.
    Public Function Higher(a As String, b As String) As String
        If Rank(a) = 5 AndAlso Rank(b) = 5 Then ' two decimals: enough digits for both
            Dim x = Session.Prec(a), y = Session.Prec(b), sc = Math.Max(x(1), y(1))
            Return "decimal(" & Math.Min(38, Math.Max(x(0) - x(1), y(0) - y(1)) + sc) & "," & sc & ")"
        End If
        Return If(Rank(b) > Rank(a), b, a)
    End Function

    Public Function ColumnType(name As String) As String
        Dim ty As String = Nothing
        SyncLock Program.ColumnTypes
            Program.ColumnTypes.TryGetValue(name, ty)
        End SyncLock
        Return ty
    End Function

    ' Alias -> token ranges of "expression AS alias" items in every select list of a statement.
    Public Function Aliases(t As List(Of Tok)) As Dictionary(Of String, List(Of Integer()))
        Dim r As New Dictionary(Of String, List(Of Integer()))(StringComparer.OrdinalIgnoreCase)
        For i = 0 To t.Count - 1
            If Not t(i).Iz("SELECT") Then Continue For
            Dim j = i + 1
            While j < t.Count
                If t(j).T = "(" AndAlso t(j).K = "o"c Then
                    j = Match(t, j)
                ElseIf t(j).T = ")" OrElse (t(j).K = "w"c AndAlso Array.IndexOf(ListEnd, t(j).T.ToUpperInvariant()) >= 0) Then
                    Exit While
                End If
                j += 1
            End While
            Dim f = i + 1 ' past DISTINCT and TOP n / TOP (n)
            If f < j AndAlso (t(f).Iz("DISTINCT") OrElse t(f).Iz("ALL")) Then f += 1
            If f + 1 < j AndAlso t(f).Iz("TOP") Then f = If(t(f + 1).T = "(", Match(t, f + 1), f + 1) + 1
            For Each it In Items(t, f, j)
                Dim s = it(0), e = it(1)
                If e - s < 2 OrElse t(e - 1).K <> "w"c Then Continue For
                Dim pv = t(e - 2)
                If pv.Iz("AS") Then
                    e -= 2
                ElseIf pv.T = ")" OrElse pv.K = "w"c OrElse pv.K = "s"c OrElse pv.K = "n"c Then
                    e -= 1
                Else
                    Continue For
                End If
                Dim name = t(it(1) - 1).Bare
                If Not r.ContainsKey(name) Then r(name) = New List(Of Integer())
                r(name).Add({s, e})
            Next
        Next
        Return r
    End Function

    ' The SQL Server type of the expression in [a, b), or Nothing when unknown.
    Public Function ExprType(t As List(Of Tok), a As Integer, b As Integer, al As Dictionary(Of String, List(Of Integer())),
                             ptypes As Dictionary(Of String, String), Optional depth As Integer = 0) As String
        Dim best As String = Nothing, i = a
        If depth > 8 Then Return Nothing
        While i < b
            Dim k = t(i), ty As String = Nothing
            If k.Iz("WHEN") Then ' conditions do not give the type
                While i < b AndAlso Not t(i).Iz("THEN")
                    If t(i).T = "(" AndAlso t(i).K = "o"c Then i = Match(t, i)
                    i += 1
                End While
            ElseIf k.K = "w"c AndAlso i + 1 < b AndAlso t(i + 1).T = "(" Then
                Dim e = Match(t, i + 1), f = k.T.ToUpperInvariant()
                If f = "CAST" Then
                    For j = i + 2 To e - 1
                        If t(j).Iz("AS") Then ty = SqlType(Text(t, j + 1, e))
                    Next
                ElseIf f = "CONVERT" Then
                    ty = SqlType(Text(t, i + 2, Items(t, i + 2, e)(0)(1)))
                ElseIf f = "COUNT" OrElse f = "LEN" Then
                    ty = "int"
                Else
                    ty = ExprType(t, i + 2, e, al, ptypes, depth + 1)
                End If
                i = e
            ElseIf k.K = "w"c AndAlso Not (i + 1 < b AndAlso t(i + 1).T = ".") Then
                ty = ColumnType(k.Bare)
                If ty Is Nothing AndAlso al.ContainsKey(k.Bare) Then
                    For Each rg In al(k.Bare)
                        If i < rg(0) OrElse i >= rg(1) Then ty = ExprType(t, rg(0), rg(1), al, ptypes, depth + 1) : Exit For
                    Next
                End If
            ElseIf k.K = "s"c Then
                ty = "varchar"
            ElseIf k.K = "n"c Then
                Dim dot = k.T.IndexOf("."c)
                ' Digit count stands in for range: 1000000000 has ten digits and becomes bigint
                ' although it fits int, and 1.5 becomes decimal(18,1), whereas SQL Server types an
                ' integer constant above the int range as decimal and 1.5 as decimal(2,1).
                ty = If(dot >= 0, "decimal(18," & (k.T.Length - dot - 1) & ")", If(k.T.Length > 9, "bigint", "int"))
            ElseIf k.K = "p"c AndAlso ptypes IsNot Nothing AndAlso ptypes.ContainsKey(k.T) Then
                ty = ptypes(k.T)
            End If
            best = Higher(best, ty)
            i += 1
        End While
        Return best
    End Function
End Module
