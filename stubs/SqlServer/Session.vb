' Stands in for Microsoft SQL Server: a client session on SQLite, with T-SQL's values, functions and types.
Imports System.Globalization
Imports System.IO
Imports System.Text.RegularExpressions
Imports Microsoft.Data.Sqlite
Imports SQLitePCL

''' <summary>A SQL Server error: its number and message reach the client as an ERROR token.</summary>
Public Class SqlErr
    Inherits Exception
    ''' <summary>The last one made on this thread, so an error thrown inside a SQLite function is not lost.</summary>
    <ThreadStatic> Public Shared Last As SqlErr
    Public Number As Integer
    Sub New(n As Integer, m As String)
        MyBase.New(m)
        Number = n : Last = Me
    End Sub
End Class

''' <summary>A T-SQL type (Kind INT, BIGINT, BIT, DECIMAL, FLOAT, DATE, DATETIME or NVARCHAR), and a result column's name.</summary>
Public Class Col
    Public Name As String, Kind As String, Size As Integer = 4000, Prec As Integer = 18, Scale As Integer

    Shared Function Parse(t As String) As Col
        Dim m = Regex.Match(t.ToUpperInvariant(), "^\s*(\w+)\s*(?:\(\s*(\w+)\s*(?:,\s*(\d+)\s*)?\))?")
        Dim c As New Col, b = m.Groups(1).Value, a = m.Groups(2).Value
        Select Case b
            Case "INT", "INTEGER", "SMALLINT", "TINYINT" : c.Kind = "INT"
            Case "BIGINT", "BIT", "FLOAT", "DATE", "DATETIME" : c.Kind = b
            Case "REAL" : c.Kind = "FLOAT"
            Case "DATETIME2", "SMALLDATETIME" : c.Kind = "DATETIME"
            Case "DECIMAL", "NUMERIC", "MONEY"
                c.Kind = "DECIMAL"
                If b = "MONEY" Then c.Prec = 19 : c.Scale = 4
                If a <> "" Then c.Prec = CInt(a) : c.Scale = If(m.Groups(3).Success, CInt(m.Groups(3).Value), 0)
            Case Else
                c.Kind = "NVARCHAR"
                If a <> "" AndAlso a <> "MAX" Then c.Size = CInt(a)
        End Select
        Return c
    End Function
End Class

''' <summary>What one statement gave: columns and typed rows for a SELECT, the affected-row count.</summary>
Public Class Result
    Public Cols As List(Of Col), Rows As New List(Of Object()), Count As Long, Cmd As Integer
End Class

''' <summary>T-SQL's conversions and built-in functions on SQLite values (Long, Double, String, Nothing).</summary>
Public Module Tsql
    ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture
    ReadOnly Base As New DateTime(1900, 1, 1)
    ReadOnly Forms As String() = {"yyyyMMdd", "yyyy-MM-dd", "yyyyMMdd HH:mm", "yyyyMMdd HH:mm:ss", "yyyyMMdd HH:mm:ss.fff",
        "yyyy-MM-dd HH:mm", "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd HH:mm:ss.fff", "yyyy-MM-ddTHH:mm:ss", "yyyy-MM-ddTHH:mm:ss.fff"}

    Function Nul(v As Object) As Boolean
        Return v Is Nothing OrElse TypeOf v Is DBNull
    End Function

    ''' <summary>Converts <paramref name="v"/> to type <paramref name="c"/> as SQL Server's CAST and column writes do.</summary>
    Function Conv(v As Object, c As Col) As Object
        If Nul(v) Then Return Nothing
        Dim s = TryCast(v, String), d As Double
        Select Case c.Kind
            Case "INT", "BIGINT", "BIT"
                If s IsNot Nothing Then
                    s = s.Trim()
                    Dim n As Long
                    If s = "" Then Return 0L
                    If Long.TryParse(s, NumberStyles.AllowLeadingSign, Inv, n) Then
                        v = n
                    ElseIf c.Kind = "BIT" AndAlso (s.ToUpperInvariant() = "TRUE" OrElse s.ToUpperInvariant() = "FALSE") Then
                        Return If(s.ToUpperInvariant() = "TRUE", 1L, 0L)
                    Else
                        Throw New SqlErr(245, $"Conversion failed when converting the nvarchar value '{s}' to data type {c.Kind.ToLowerInvariant()}.")
                    End If
                End If
                If c.Kind = "BIT" Then Return If(CDbl(v) <> 0, 1L, 0L)
                ' Out-of-range values pass unchecked: SQL Server's CAST to INT fails with
                ' arithmetic overflow error 8115 when the value does not fit, while this returns
                ' the Long as it is.
                Return If(TypeOf v Is Double, CLng(Math.Truncate(CDbl(v))), CLng(v))
            Case "DECIMAL", "FLOAT"
                If s IsNot Nothing Then
                    If Not Double.TryParse(s.Trim(), NumberStyles.Float, Inv, d) Then Throw New SqlErr(8114, $"Error converting data type nvarchar to {If(c.Kind = "FLOAT", "float", "numeric")}.")
                Else
                    d = CDbl(v)
                End If
                ' DECIMAL is held as a Double rounded to the scale, with no check against the
                ' precision; SQL Server keeps exact decimals and raises arithmetic overflow when
                ' the digits exceed the precision.
                Return If(c.Kind = "FLOAT", d, Math.Round(d, c.Scale))
            Case "DATE" : Return ToDate(v).ToString("yyyy-MM-dd", Inv)
            Case "DATETIME" : Return ToDate(v).ToString("yyyy-MM-dd HH:mm:ss.fff", Inv)
            ' The column's Size is not applied: SQL Server cuts a CAST to NVARCHAR(n) to n
            ' characters and rejects a longer value written to such a column, while this keeps the
            ' whole text.
            Case Else : Return Str(v)
        End Select
    End Function

    ''' <summary>A value's text, as T-SQL turns numbers into strings.</summary>
    Function Str(v As Object) As String
        If TypeOf v Is Double Then Return CDbl(v).ToString("R", Inv)
        Return Convert.ToString(v, Inv)
    End Function

    ''' <summary>A date from stored text or a T-SQL date literal; a number counts days from 1900-01-01.</summary>
    Function ToDate(v As Object) As DateTime
        Dim d As DateTime
        If TypeOf v Is String Then
            ' Only the layouts in Forms are read; SQL Server also takes month names, slashes and
            ' other layouts its language and DATEFORMAT settings allow, which fail here with 241.
            If DateTime.TryParseExact(CStr(v).Trim(), Forms, Inv, DateTimeStyles.None, d) Then Return d
            Throw New SqlErr(241, "Conversion failed when converting date and/or time from character string.")
        End If
        Return Base.AddDays(CDbl(v))
    End Function

    ''' <summary>T-SQL +: strings concatenate, a string meeting a number becomes that number, NULL gives NULL.</summary>
    Function Add(a As Object, b As Object) As Object
        If Nul(a) OrElse Nul(b) Then Return Nothing
        Dim sa = TypeOf a Is String, sb = TypeOf b Is String
        If sa AndAlso sb Then Return CStr(a) & CStr(b)
        If sa Then a = Conv(a, Col.Parse(If(TypeOf b Is Double, "FLOAT", "INT")))
        If sb Then b = Conv(b, Col.Parse(If(TypeOf a Is Double, "FLOAT", "INT")))
        If TypeOf a Is Long AndAlso TypeOf b Is Long Then Return CLng(a) + CLng(b)
        Return CDbl(a) + CDbl(b)
    End Function

    Function Substr(s As Object, st As Object, ln As Object) As Object
        If Nul(s) OrElse Nul(st) OrElse Nul(ln) Then Return Nothing
        If CLng(ln) < 0 Then Throw New SqlErr(537, "Invalid length parameter passed to the LEFT or SUBSTRING function.")
        Dim t = Str(s), a = Math.Max(CLng(st), 1), e = Math.Min(CLng(st) + CLng(ln), t.Length + 1)
        Return If(e <= a, "", t.Substring(CInt(a - 1), CInt(e - a)))
    End Function

    Function Floor(v As Object) As Object
        If Nul(v) OrElse TypeOf v Is Long Then Return v
        Return Math.Floor(CDbl(Conv(v, Col.Parse("FLOAT"))))
    End Function

    Function DatePart(part As String, v As Object) As Object
        If Nul(v) Then Return Nothing
        Dim d = ToDate(v)
        Return CLng(If(part = "YEAR", d.Year, If(part = "MONTH", d.Month, d.Day)))
    End Function

    Function DateAdd(part As String, n As Object, v As Object) As Object
        If Nul(n) OrElse Nul(v) Then Return Nothing
        ' The count keeps its fraction for units up to DAY, so 1.5 days adds 36 hours; SQL Server
        ' truncates the number to an integer for every datepart.
        Dim d = ToDate(v), x = CDbl(n)
        Select Case part
            Case "MILLISECOND", "MS" : d = d.AddMilliseconds(x)
            Case "SECOND", "SS", "S" : d = d.AddSeconds(x)
            Case "MINUTE", "MI", "N" : d = d.AddMinutes(x)
            Case "HOUR", "HH" : d = d.AddHours(x)
            Case "DAY", "DD", "D" : d = d.AddDays(x)
            Case "MONTH", "MM", "M" : d = d.AddMonths(CInt(x))
            Case "YEAR", "YY", "YYYY" : d = d.AddYears(CInt(x))
            Case Else : Throw New SqlErr(155, $"'{part}' is not a recognized dateadd option.")
        End Select
        ' The result is always datetime-shaped text; SQL Server's DATEADD returns the type of its
        ' date argument, so a DATE input stays a date there.
        Return d.ToString("yyyy-MM-dd HH:mm:ss.fff", Inv)
    End Function

    ''' <summary>CONVERT: style 108 writes a date's time as hh:mm:ss.</summary>
    Function Convert108(t As String, v As Object, style As Object) As Object
        Dim c = Col.Parse(t)
        ' Only style 108 into NVARCHAR is honoured; any other style is ignored and the value takes
        ' a plain conversion, unlike SQL Server's CONVERT, which applies each of its styles.
        If Not Nul(v) AndAlso Not Nul(style) AndAlso CLng(style) = 108 AndAlso c.Kind = "NVARCHAR" Then Return ToDate(v).ToString("HH:mm:ss", Inv)
        Return Conv(v, c)
    End Function

    ''' <summary>A stored value as the .NET value for a result column of type <paramref name="c"/>.</summary>
    Function Out(v As Object, c As Col) As Object
        If Nul(v) Then Return Nothing
        Select Case c.Kind
            Case "INT" : Return CInt(Conv(v, c))
            Case "BIGINT" : Return CLng(Conv(v, c))
            Case "BIT" : Return CLng(Conv(v, c)) <> 0
            Case "DECIMAL" : Return Math.Round(CDec(Conv(v, c)), c.Scale)
            Case "FLOAT" : Return CDbl(Conv(v, c))
            Case "DATE", "DATETIME" : Return ToDate(v)
            Case Else : Return Str(v)
        End Select
    End Function
End Module

''' <summary>One client's session: a SQLite connection with every database attached under its name.</summary>
Public Class Session
    Implements IDisposable
    ' Meta reads table definitions outside the client's transaction: a read there would stop a later write in
    ' the same transaction from waiting for another writer (SQLite's WAL gives BUSY at once then).
    Public ReadOnly Db, Meta As SqliteConnection, Login As String
    Public Cur As String, InTran As Boolean
    Dim Ident As Object, Vars As Dictionary(Of String, Object)
    ReadOnly VarTypes As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
    ReadOnly Attached As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)

    Sub New(database As String)
        Login = database : Cur = database
        Db = New SqliteConnection("Data Source=:memory:;Pooling=False")
        Meta = New SqliteConnection("Data Source=:memory:;Pooling=False")
        Db.Open() : Meta.Open()
        raw.sqlite3_busy_timeout(Db.Handle, 30000)
        raw.sqlite3_busy_timeout(Meta.Handle, 30000)
        For Each f In Directory.GetFiles(DataDir, "*.db") : Schema(Path.GetFileNameWithoutExtension(f), False) : Next
        Db.CreateFunction(Of Object, Object, Object)("t_conv", Function(v, t) Conv(v, Col.Parse(CStr(t))), True)
        Db.CreateFunction(Of Object, Object, Object, Object)("t_convert", Function(t, v, s) Convert108(CStr(t), v, s), True)
        Db.CreateFunction(Of Object, Object, Object)("t_add", AddressOf Tsql.Add, True)
        Db.CreateFunction(Of Object, Object, Object, Object)("t_substring", AddressOf Substr, True)
        Db.CreateFunction(Of Object)("t_concat", Function(a As Object()) String.Concat(a.Select(Function(x) If(Nul(x), "", Str(x)))), True)
        Db.CreateFunction(Of Object, Object)("t_floor", AddressOf Floor, True)
        Db.CreateFunction(Of Object, Object)("t_year", Function(v) DatePart("YEAR", v), True)
        Db.CreateFunction(Of Object, Object)("t_month", Function(v) DatePart("MONTH", v), True)
        Db.CreateFunction(Of Object, Object)("t_day", Function(v) DatePart("DAY", v), True)
        Db.CreateFunction(Of Object, Object, Object, Object)("t_dateadd", Function(p, n, v) DateAdd(CStr(p), n, v), True)
        Db.CreateFunction(Of Object)("t_scope", Function() Ident)
    End Sub

    ''' <summary>The attached name of database <paramref name="name"/>; a new file when <paramref name="create"/>, else Nothing when missing.</summary>
    Public Function Schema(name As String, create As Boolean) As String
        Dim a As String = Nothing
        If Attached.TryGetValue(name, a) Then Return a
        Dim f = FindDb(name)
        If f Is Nothing AndAlso Not create Then Return Nothing
        f = If(f, name)
        For Each c In {Db, Meta}
            Exec($"ATTACH DATABASE '{Path.Combine(DataDir, f & ".db").Replace("'", "''")}' AS [{f}]", c)
        Next
        Exec($"PRAGMA [{f}].journal_mode=WAL")
        Attached.Add(f)
        Return f
    End Function

    ''' <summary>Runs a T-SQL batch with its parameters (names with @), adding each statement's result to <paramref name="res"/>.</summary>
    Public Sub Run(sql As String, pars As Dictionary(Of String, Object), res As List(Of Result))
        Vars = New Dictionary(Of String, Object)(pars, StringComparer.OrdinalIgnoreCase)
        VarTypes.Clear()
        Ident = Nothing
        Dim p As New Parser(Me, sql) With {.Check = True}
        While p.NextStmt() IsNot Nothing : End While
        VarTypes.Clear()
        p = New Parser(Me, sql)
        Do
            Dim s = p.NextStmt()
            If s Is Nothing Then Return
            If s.Kind = "SET" Then
                Vars(s.Var) = Exec(s.Sql).Rows(0)(0)
            ElseIf s.Sql IsNot Nothing Then
                Dim r = Exec(s.Sql)
                If s.Identity Then Ident = raw.sqlite3_last_insert_rowid(Db.Handle)
                r.Cmd = Array.IndexOf({"SELECT", "", "INSERT", "DELETE", "UPDATE"}, s.Kind) + &HC1
                If s.Kind <> "CREATE" Then res.Add(r)
            End If
        Loop
    End Sub

    Public Sub DeclareVar(v As String, t As String)
        Vars(v) = Nothing : VarTypes(v) = t
    End Sub

    Public Function VarType(v As String) As String
        If Not VarTypes.ContainsKey(v) Then Throw New SqlErr(137, $"Must declare the scalar variable ""{v}"".")
        Return VarTypes(v)
    End Function

    ''' <summary>Runs one SQLite statement, binding @names from the batch's parameters and variables.</summary>
    Public Function Exec(sql As String, Optional cn As SqliteConnection = Nothing) As Result
        SqlErr.Last = Nothing
        Dim h = If(cn, Db).Handle, st As sqlite3_stmt = Nothing, r As New Result
        If raw.sqlite3_prepare_v2(h, sql, st) <> 0 Then Fail(h)
        Try
            For i = 1 To raw.sqlite3_bind_parameter_count(st)
                Dim n = raw.sqlite3_bind_parameter_name(st, i).utf8_to_string(), v As Object = Nothing
                If Vars Is Nothing OrElse Not Vars.TryGetValue(n, v) Then Throw New SqlErr(137, $"Must declare the scalar variable ""{n}"".")
                If Nul(v) Then
                    raw.sqlite3_bind_null(st, i)
                ElseIf TypeOf v Is String Then
                    raw.sqlite3_bind_text(st, i, CStr(v))
                ElseIf TypeOf v Is DateTime Then
                    raw.sqlite3_bind_text(st, i, CDate(v).ToString("yyyy-MM-dd HH:mm:ss.fff", CultureInfo.InvariantCulture))
                ElseIf TypeOf v Is Double OrElse TypeOf v Is Decimal Then
                    raw.sqlite3_bind_double(st, i, CDbl(v))
                Else
                    raw.sqlite3_bind_int64(st, i, If(TypeOf v Is Boolean, If(CBool(v), 1L, 0L), CLng(v)))
                End If
            Next
            Dim nc = raw.sqlite3_column_count(st)
            Do
                Dim rc = raw.sqlite3_step(st)
                If rc = raw.SQLITE_DONE Then Exit Do
                If rc <> raw.SQLITE_ROW Then Fail(h)
                Dim row(nc - 1) As Object
                For c = 0 To nc - 1
                    Select Case raw.sqlite3_column_type(st, c)
                        Case raw.SQLITE_INTEGER : row(c) = raw.sqlite3_column_int64(st, c)
                        Case raw.SQLITE_FLOAT : row(c) = raw.sqlite3_column_double(st, c)
                        Case raw.SQLITE_TEXT : row(c) = raw.sqlite3_column_text(st, c).utf8_to_string()
                    End Select
                Next
                r.Rows.Add(row)
            Loop
            If nc = 0 Then r.Count = raw.sqlite3_changes(h) : Return r
            ' Column types: a hint the parser put after | in the name (CAST's type), else the declared type, else the values'.
            r.Cols = New List(Of Col)
            For c = 0 To nc - 1
                Dim nm = raw.sqlite3_column_name(st, c).utf8_to_string(), t = raw.sqlite3_column_decltype(st, c).utf8_to_string()
                Dim k = nm.IndexOf("|"c)
                If k >= 0 Then t = nm.Substring(k + 1) : nm = nm.Substring(0, k)
                Dim cl = If(String.IsNullOrEmpty(t), ByValues(r.Rows, c), Col.Parse(t))
                cl.Name = nm
                r.Cols.Add(cl)
                For Each row In r.Rows : row(c) = Out(row(c), cl) : Next
            Next
            r.Count = r.Rows.Count
            Return r
        Finally
            raw.sqlite3_finalize(st)
        End Try
    End Function

    Shared Function ByValues(rows As List(Of Object()), c As Integer) As Col
        Dim k = ""
        For Each row In rows
            Dim v = row(c), t As String
            If v Is Nothing Then Continue For
            If TypeOf v Is Long Then
                t = If(Math.Abs(CLng(v)) <= Integer.MaxValue, "INT", "BIGINT")
            Else
                t = If(TypeOf v Is Double, "FLOAT", "NVARCHAR")
            End If
            If k = "" OrElse k = "INT" OrElse t = "NVARCHAR" OrElse (t = "FLOAT" AndAlso k = "BIGINT") Then k = t
        Next
        Return Col.Parse(If(k = "", "NVARCHAR", k))
    End Function

    Sub Fail(h As sqlite3)
        If SqlErr.Last IsNot Nothing Then Throw SqlErr.Last
        Dim m = raw.sqlite3_errmsg(h).utf8_to_string()
        Dim x = Regex.Match(m, "^no such column: (.+)$")
        If x.Success Then Throw New SqlErr(207, $"Invalid column name '{x.Groups(1).Value}'.")
        ' Any other SQLite failure reaches the client as 50000 with SQLite's own text, where SQL
        ' Server gives its own numbers, such as 2627 for a duplicate key.
        Throw New SqlErr(50000, m)
    End Sub

    ''' <summary>The stored name of a table, or Nothing.</summary>
    Public Function TableName(sch As String, name As String) As String
        Dim r = Exec($"SELECT name FROM [{sch}].sqlite_master WHERE type='table' AND name='{name.Replace("'", "''")}' COLLATE NOCASE", Meta)
        Return If(r.Rows.Count = 0, Nothing, CStr(r.Rows(0)(0)))
    End Function

    ''' <summary>A table's columns: name, declared type, and "1" for the identity key.</summary>
    Public Function Columns(sch As String, name As String) As List(Of String())
        Return Exec($"PRAGMA [{sch}].table_info([{name}])", Meta).Rows.Select(Function(r) New String() {CStr(r(1)), CStr(r(2)), If(CStr(r(2)) = "INTEGER" AndAlso CStr(r(5)) = "1", "1", "0")}).ToList()
    End Function

    Public Sub Begin()
        ' Nesting is not counted: a second BEGIN fails in SQLite and comes back as error 50000,
        ' while SQL Server raises the transaction count and needs one COMMIT per BEGIN.
        Exec("BEGIN") : InTran = True
    End Sub

    Public Sub Commit()
        If Not InTran Then Throw New SqlErr(3902, "The COMMIT TRANSACTION request has no corresponding BEGIN TRANSACTION.")
        Exec("COMMIT") : InTran = False
    End Sub

    Public Sub Rollback()
        If Not InTran Then Throw New SqlErr(3903, "The ROLLBACK TRANSACTION request has no corresponding BEGIN TRANSACTION.")
        Exec("ROLLBACK") : InTran = False
    End Sub

    ''' <summary>What sp_reset_connection does: roll back, back to the login's database.</summary>
    Public Sub Reset()
        ' Only an open transaction and the current database are reset; SQL Server's
        ' sp_reset_connection also drops temporary tables and restores SET options and other
        ' session state.
        If InTran Then Rollback()
        Cur = Login
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Db.Dispose() : Meta.Dispose()
    End Sub
End Class
