' Stands in for Microsoft SQL Server: reads the T-SQL the project sends and writes SQLite SQL with its meaning.
Imports System.Text
Imports System.Text.RegularExpressions

''' <summary>One statement: Kind is its first word; Sql is SQLite text; Var is SET's variable.</summary>
Public Class Stmt
    Public Kind As String, Sql As String, Var As String, Identity As Boolean
End Class

Public Class Parser
    ReadOnly S As Session
    ' Tokens, each a kind letter and its text: i word, q [quoted] name, n number, s string, v @variable, o operator, e end.
    ReadOnly T As New List(Of String)
    Dim P As Integer, HintAt As Integer = -1, HintEnd As Integer, HintType As String
    ''' <summary>Syntax only, no table look-ups: SQL Server rejects a batch with a syntax error before running any of it.</summary>
    Public Check As Boolean
    Shared ReadOnly Reserved As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
        "SELECT", "FROM", "WHERE", "GROUP", "ORDER", "BY", "HAVING", "INSERT", "UPDATE", "DELETE", "SET", "DECLARE",
        "CREATE", "ON", "JOIN", "LEFT", "RIGHT", "INNER", "OUTER", "CROSS", "FULL", "WITH", "AS", "AND", "OR", "NOT",
        "UNION", "VALUES", "INTO", "WHEN", "THEN", "ELSE", "END", "CASE", "IS", "NULL", "ASC", "DESC", "DISTINCT"}

    Sub New(session As Session, sql As String)
        S = session
        For Each m As Match In Regex.Matches(sql, "\s+|--[^\n]*|/\*.*?\*/|N?'(?:[^']|'')*'|\[[^\]]*\]|""[^""]*""|@@?\w+|\d+\.?\d*(?:[eE][-+]?\d+)?|\.\d+|[\p{L}_#][\w$#]*|<>|!=|<=|>=|.", RegexOptions.Singleline)
            Dim x = m.Value, c = x(0)
            If Char.IsWhiteSpace(c) OrElse x.StartsWith("--") OrElse x.StartsWith("/*") Then Continue For
            If c = "'"c OrElse x.StartsWith("N'") Then
                T.Add("s" & x.Substring(x.IndexOf("'"c) + 1, x.Length - x.IndexOf("'"c) - 2).Replace("''", "'"))
            ElseIf c = "["c OrElse c = """"c Then
                T.Add("q" & x.Substring(1, x.Length - 2))
            ElseIf c = "@"c Then
                T.Add("v" & x)
            ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso x.Length > 1) Then
                T.Add("n" & x)
            ElseIf Char.IsLetter(c) OrElse c = "_"c OrElse c = "#"c Then
                T.Add("i" & x)
            Else
                T.Add("o" & x)
            End If
        Next
        T.AddRange({"e", "e", "e"})
    End Sub

    Function Txt(i As Integer) As String
        Return T(i).Substring(1)
    End Function

    Function Kind() As Char
        Return T(P)(0)
    End Function

    ''' <summary>True at keyword (letters) or operator <paramref name="x"/>.</summary>
    Function Is_(x As String) As Boolean
        If Char.IsLetter(x(0)) Then Return Kind() = "i"c AndAlso String.Equals(Txt(P), x, StringComparison.OrdinalIgnoreCase)
        Return T(P) = "o" & x
    End Function

    Function Accept(x As String) As Boolean
        If Not Is_(x) Then Return False
        P += 1
        Return True
    End Function

    Sub Expect(x As String)
        If Not Accept(x) Then Syn()
    End Sub

    Sub Syn()
        Throw New SqlErr(102, $"Incorrect syntax near '{If(T(P) = "e", "end of batch", Txt(P))}'.")
    End Sub

    Function IsName() As Boolean
        Return (Kind() = "i"c AndAlso Not Reserved.Contains(Txt(P))) OrElse Kind() = "q"c
    End Function

    Function Ident() As String
        If Not IsName() Then Syn()
        P += 1
        Return Txt(P - 1)
    End Function

    ''' <summary>The next statement, or Nothing at the end of the batch. DECLARE is done here.</summary>
    Public Function NextStmt() As Stmt
        While Accept(";") : End While
        If T(P) = "e" Then Return Nothing
        Dim st As New Stmt With {.Kind = Txt(P).ToUpperInvariant()}
        Select Case st.Kind
            Case "SELECT" : st.Sql = SelectQ(True)
            Case "INSERT" : Insert(st)
            Case "UPDATE"
                P += 1
                Dim tb = Table(False), cols = Columns(tb), sb As New StringBuilder($"UPDATE {tb(0)} SET ")
                Expect("SET")
                Do
                    Dim n = Ident()
                    Expect("=")
                    sb.Append($"[{n}] = {ConvTo(cols, n, Expr())}")
                Loop While Accept(",") AndAlso sb.Append(", ") IsNot Nothing
                st.Sql = sb.ToString() & Where()
            Case "DELETE"
                P += 1 : Accept("FROM")
                st.Sql = "DELETE FROM " & Table(False)(0) & Where()
            Case "CREATE" : Create(st)
            Case "DECLARE"
                P += 1
                Do
                    If Kind() <> "v"c Then Syn()
                    Dim v = Txt(P)
                    P += 1 : Accept("AS")
                    S.DeclareVar(v, TypeName())
                Loop While Accept(",")
            Case "SET"
                P += 1
                If Kind() <> "v"c Then Syn()
                st.Var = Txt(P) : P += 1
                Expect("=")
                st.Sql = $"SELECT t_conv({Expr()},'{S.VarType(st.Var)}')"
            ' Only SELECT, INSERT, UPDATE, DELETE, CREATE, DECLARE and SET are read; IF, EXEC,
            ' BEGIN, ALTER or DROP gives error 102 here, though SQL Server runs them.
            Case Else : Syn()
        End Select
        Return st
    End Function

    Function Where() As String
        Return If(Accept("WHERE"), " WHERE " & Expr(), "")
    End Function

    ''' <summary>A type name with its size, e.g. NVARCHAR(100) or DECIMAL(18,2).</summary>
    Function TypeName() As String
        Dim t = Ident().ToUpperInvariant()
        If Accept("(") Then
            t &= "(" & Txt(P) : P += 1
            If Accept(",") Then t &= "," & Txt(P) : P += 1
            Expect(")") : t &= ")"
        End If
        Return t
    End Function

    ''' <summary>A table name (DB..T, DB.dbo.T, dbo.T or T): {SQLite name, attached database, table}.</summary>
    Function Table(create As Boolean) As String()
        Dim parts As New List(Of String) From {Ident()}
        While Accept(".")
            parts.Add(If(Is_("."), "", Ident()))
        End While
        If Check Then Return {"", "", ""}
        Dim written = String.Join(".", parts), db = If(parts.Count >= 3, parts(parts.Count - 3), "")
        Dim sch = S.Schema(If(db = "", S.Cur, db), create), name = parts.Last()
        Dim real = If(sch Is Nothing, Nothing, S.TableName(sch, name))
        If create AndAlso real IsNot Nothing Then Throw New SqlErr(2714, $"There is already an object named '{name}' in the database.")
        If Not create AndAlso real Is Nothing Then Throw New SqlErr(208, $"Invalid object name '{written}'.")
        real = If(real, name)
        Return {$"[{sch}].[{real}]", sch, real}
    End Function

    Function Columns(tb As String()) As List(Of String())
        Return If(Check, New List(Of String()), S.Columns(tb(1), tb(2)))
    End Function

    Function ConvTo(cols As List(Of String()), n As String, e As String) As String
        If Check Then Return e
        Dim c = cols.Find(Function(x) String.Equals(x(0), n, StringComparison.OrdinalIgnoreCase))
        If c Is Nothing Then Throw New SqlErr(207, $"Invalid column name '{n}'.")
        Return $"t_conv({e},'{c(1)}')"
    End Function

    Sub Insert(st As Stmt)
        P += 1 : Accept("INTO")
        Dim tb = Table(False), cols = Columns(tb), names As New List(Of String)
        If Accept("(") Then
            Do : names.Add(Ident()) : Loop While Accept(",")
            Expect(")")
        Else
            names = cols.Where(Function(c) c(2) = "0").Select(Function(c) c(0)).ToList()
        End If
        Expect("VALUES")
        Dim sb As New StringBuilder($"INSERT INTO {tb(0)} ({String.Join(", ", names.Select(Function(n) "[" & n & "]"))}) VALUES ")
        Do
            Expect("(")
            Dim vals As New List(Of String)
            Do : vals.Add(Expr()) : Loop While Accept(",")
            Expect(")")
            If Check Then Continue Do
            If vals.Count <> names.Count Then Throw New SqlErr(If(vals.Count < names.Count, 109, 110), $"There are {If(vals.Count < names.Count, "more", "fewer")} columns in the INSERT statement than values specified in the VALUES clause. The number of values in the VALUES clause must match the number of columns specified in the INSERT statement.")
            sb.Append("(" & String.Join(", ", vals.Select(Function(v, i) ConvTo(cols, names(i), v))) & ")")
        Loop While Accept(",") AndAlso sb.Append(", ") IsNot Nothing
        st.Sql = sb.ToString()
        st.Identity = cols.Any(Function(c) c(2) = "1")
    End Sub

    ''' <summary>CREATE TABLE: an IDENTITY column becomes SQLite's never-reused INTEGER key; other types stay as declared.</summary>
    Sub Create(st As Stmt)
        P += 1 : Expect("TABLE")
        Dim tb = Table(True), defs As New List(Of String)
        Expect("(")
        Do
            Dim n = Ident(), ty = TypeName(), isId = False, pk = False
            Do
                If Accept("IDENTITY") Then
                    isId = True
                    ' The seed and increment are skipped unread. The SQLite key starts at 1 and
                    ' steps by 1, while SQL Server uses the given values.
                    If Accept("(") Then P += 3 : Expect(")")
                ElseIf Accept("PRIMARY") Then
                    Expect("KEY") : pk = True
                ElseIf Accept("NOT") Then
                    Expect("NULL")
                ElseIf Not Accept("NULL") Then
                    Exit Do
                End If
            Loop
            ' Here a DEFAULT, CHECK or table-level CONSTRAINT ends the column loop and then fails
            ' as a syntax error, though SQL Server accepts them.
            defs.Add($"[{n}] " & If(isId, "INTEGER PRIMARY KEY AUTOINCREMENT", ty & If(pk, " PRIMARY KEY", "")))
        Loop While Accept(",")
        Expect(")")
        st.Sql = $"CREATE TABLE {tb(0)} ({String.Join(", ", defs)})"
    End Sub

    ''' <summary>A SELECT. At the top level a column whose type the client must get (CAST, CONVERT, SCOPE_IDENTITY) or
    ''' which has no name carries "name|type" as its SQLite name; Session.Exec splits it.</summary>
    Function SelectQ(top As Boolean) As String
        Expect("SELECT")
        Dim sb As New StringBuilder("SELECT ")
        ' TOP is not handled. "SELECT TOP 5 ..." reads TOP as a column and then fails near '5' as
        ' a new statement, while SQL Server accepts it.
        If Accept("DISTINCT") Then sb.Append("DISTINCT ")
        Do
            If Accept("*") Then
                sb.Append("*")
            ElseIf IsName() AndAlso T(P + 1) = "o." AndAlso T(P + 2) = "o*" Then
                sb.Append($"[{Ident()}].*") : P += 2
            Else
                Dim st = P, e = Expr(), hint = If(HintAt = st AndAlso HintEnd = P, HintType, Nothing)
                Dim plain = Enumerable.Range(st, P - st).All(Function(i) If((i - st) Mod 2 = 0, "iq".Contains(T(i)(0)), T(i) = "o.")) AndAlso (P - st) Mod 2 = 1
                Dim al As String = Nothing
                If Accept("AS") OrElse IsName() OrElse Kind() = "s"c Then al = Txt(P) : P += 1
                If top AndAlso (hint IsNot Nothing OrElse (al Is Nothing AndAlso Not plain)) Then al = If(al, "") & "|" & hint
                sb.Append(e & If(al Is Nothing, "", $" AS [{al}]"))
            End If
        Loop While Accept(",") AndAlso sb.Append(", ") IsNot Nothing
        If Accept("FROM") Then
            sb.Append(" FROM " & Source())
            Do
                If Accept(",") Then sb.Append(", " & Source()) : Continue Do
                Dim j = ""
                While Is_("LEFT") OrElse Is_("RIGHT") OrElse Is_("INNER") OrElse Is_("FULL") OrElse Is_("CROSS") OrElse Is_("OUTER")
                    j &= Txt(P).ToUpperInvariant() & " " : P += 1
                End While
                If Not Accept("JOIN") Then
                    If j <> "" Then Syn()
                    Exit Do
                End If
                sb.Append($" {j}JOIN {Source()}")
                If Accept("ON") Then sb.Append(" ON " & Expr())
            Loop
        End If
        sb.Append(Where())
        If Accept("GROUP") Then Expect("BY") : sb.Append(" GROUP BY " & Args())
        If Accept("HAVING") Then sb.Append(" HAVING " & Expr())
        If Accept("ORDER") Then
            Expect("BY") : sb.Append(" ORDER BY ")
            Do
                sb.Append(Expr())
                If Is_("ASC") OrElse Is_("DESC") Then sb.Append(" " & Txt(P)) : P += 1
            Loop While Accept(",") AndAlso sb.Append(", ") IsNot Nothing
        End If
        Return sb.ToString()
    End Function

    ''' <summary>A FROM item: a table or (subquery), table hints such as WITH (NOLOCK) dropped, an optional alias.</summary>
    Function Source() As String
        Dim r As String
        If Accept("(") Then
            r = "(" & SelectQ(False) & ")"
            Expect(")")
        Else
            r = Table(False)(0)
        End If
        Hints()
        If Accept("AS") OrElse IsName() Then r &= $" AS [{Ident()}]"
        Hints()
        Return r
    End Function

    Sub Hints()
        ' Table hints such as NOLOCK are skipped with no effect, and an unknown hint is not
        ' reported, whereas SQL Server applies them.
        If Not Is_("WITH") OrElse T(P + 1) <> "o(" Then Return
        P += 2
        While Not Accept(")")
            If T(P) = "e" Then Syn()
            P += 1
        End While
    End Sub

    Function Args() As String
        Dim a As New List(Of String)
        Do : a.Add(Expr()) : Loop While Accept(",")
        Return String.Join(", ", a)
    End Function

    Function Expr() As String
        Dim a = AndE()
        While Accept("OR") : a &= " OR " & AndE() : End While
        Return a
    End Function

    Function AndE() As String
        Dim a = NotE()
        While Accept("AND") : a &= " AND " & NotE() : End While
        Return a
    End Function

    Function NotE() As String
        If Accept("NOT") Then Return "NOT " & NotE()
        Dim a = AddE()
        For Each o In {"=", "<>", "!=", "<=", ">=", "<", ">"}
            If Accept(o) Then Return $"{a} {o} {AddE()}"
        Next
        ' Only these comparisons and IS [NOT] NULL are parsed. LIKE, IN, BETWEEN or EXISTS ends
        ' the expression and then fails as a syntax error, though SQL Server supports all of them.
        If Accept("IS") Then
            Dim n = Accept("NOT")
            Expect("NULL")
            Return a & If(n, " IS NOT NULL", " IS NULL")
        End If
        Return a
    End Function

    ''' <summary>+ goes to t_add, which concatenates or adds as T-SQL does; - * / % work alike in SQLite for numbers.</summary>
    Function AddE() As String
        Dim a = MulE()
        Do
            If Accept("+") Then
                a = $"t_add({a}, {MulE()})"
            ElseIf Accept("-") Then
                a = $"({a} - {MulE()})"
            Else
                Return a
            End If
        Loop
    End Function

    Function MulE() As String
        Dim a = Una()
        While Is_("*") OrElse Is_("/") OrElse Is_("%")
            P += 1
            a = $"({a} {Txt(P - 1)} {Una()})"
        End While
        Return a
    End Function

    Function Una() As String
        If Accept("-") Then Return $"(- {Una()})"
        If Accept("+") Then Return Una()
        Dim k = Kind(), x = Txt(P)
        If k = "n"c Then P += 1 : Return x
        If k = "s"c Then P += 1 : Return "'" & x.Replace("'", "''") & "'"
        If k = "v"c Then P += 1 : Return x
        If Accept("(") Then
            Dim r = If(Is_("SELECT"), SelectQ(False), Expr())
            Expect(")")
            Return "(" & r & ")"
        End If
        If Accept("NULL") Then Return "NULL"
        If Is_("CASE") Then Return CaseE()
        If k = "i"c AndAlso T(P + 1) = "o(" Then Return Func()
        Dim r2 = $"[{Ident()}]"
        While Is_(".") AndAlso "iq".Contains(T(P + 1)(0))
            P += 1 : r2 &= $".[{Ident()}]"
        End While
        Return r2
    End Function

    Function Func() As String
        Dim st = P, n = Txt(P).ToUpperInvariant(), r As String, hint As String = Nothing
        P += 2
        Select Case n
            Case "CAST"
                Dim e = Expr()
                Expect("AS") : hint = TypeName()
                r = $"t_conv({e},'{hint}')"
            Case "CONVERT"
                hint = TypeName() : Expect(",")
                Dim e = Expr()
                r = $"t_convert('{hint}',{e},{If(Accept(","), Expr(), "NULL")})"
            Case "DATEADD"
                Dim part = Ident().ToUpperInvariant()
                Expect(",")
                Dim a = Expr()
                Expect(",")
                r = $"t_dateadd('{part}',{a},{Expr()})"
            Case "SCOPE_IDENTITY" : r = "t_scope()" : hint = "DECIMAL(38,0)"
            ' COUNT(DISTINCT x) fails here because DISTINCT is reserved and is not a name, while
            ' SUM, MIN and MAX accept it; SQL Server allows it in all four.
            Case "COUNT" : r = If(Accept("*"), "count(*)", $"count({Args()})")
            Case "SUM", "MIN", "MAX" : r = $"{n}({If(Accept("DISTINCT"), "DISTINCT ", "")}{Args()})"
            Case "SUBSTRING", "CONCAT", "FLOOR", "MONTH", "YEAR", "DAY" : r = $"t_{n.ToLowerInvariant()}({Args()})"
            Case "ISNULL" : r = $"ifnull({Args()})"
            ' Built-ins not listed above, such as GETDATE or LEN, raise error 195 in this stub,
            ' although SQL Server provides them.
            Case Else : Throw New SqlErr(195, $"'{Txt(st)}' is not a recognized built-in function name.")
        End Select
        Expect(")")
        If hint IsNot Nothing Then HintAt = st : HintEnd = P : HintType = hint
        Return r
    End Function

    ''' <summary>CASE takes its results' highest-precedence type, so a number among them turns text results into numbers.</summary>
    Function CaseE() As String
        P += 1
        Dim sb As New StringBuilder("CASE"), conds As New List(Of String), res As New List(Of String)
        If Not Is_("WHEN") Then sb.Append(" " & Expr())
        While Accept("WHEN")
            conds.Add(Expr()) : Expect("THEN") : res.Add(Expr())
        End While
        If Accept("ELSE") Then res.Add(Expr())
        Expect("END")
        ' The result type is guessed from the first result whose text starts like a number
        ' literal: FLOAT if it has a dot, else INT. SQL Server instead treats 1.5 as DECIMAL and
        ' weighs every result's type, including columns, which this text test does not see.
        Dim num = res.FirstOrDefault(Function(r) Regex.IsMatch(r, "^\(?-? ?\.?\d"))
        If num IsNot Nothing Then res = res.Select(Function(r) $"t_conv({r},'{If(num.Contains("."), "FLOAT", "INT")}')").ToList()
        For i = 0 To conds.Count - 1 : sb.Append($" WHEN {conds(i)} THEN {res(i)}") : Next
        If res.Count > conds.Count Then sb.Append(" ELSE " & res.Last())
        Return sb.Append(" END").ToString()
    End Function
End Class
