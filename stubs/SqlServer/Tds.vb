' Stands in for Microsoft SQL Server: the TDS 7.4 side of one client connection, as SqlClient speaks it.
Imports System.IO
Imports System.Net.Sockets
Imports System.Numerics
Imports System.Text

Public Class Tds
    ReadOnly Cli As TcpClient, Net As NetworkStream, O As New MemoryStream, U As Encoding = Encoding.Unicode
    Dim Ses As Session, PacketSize As Integer = 4096, TranId As Long
    ' SQL_Latin1_General_CP1_CI_AS
    Shared ReadOnly Coll As Byte() = {9, 4, &HD0, 0, &H34}
    Shared ReadOnly Base As New DateTime(1900, 1, 1)

    Sub New(client As TcpClient)
        Cli = client : Net = client.GetStream()
        client.NoDelay = True
    End Sub

    ''' <summary>Answers requests until the client goes; a closed socket rolls back an open transaction.</summary>
    Public Sub Serve()
        Dim typ, st As Byte
        Try
            Do
                Dim b = ReadMsg(typ, st)
                Try
                    ' The reset flag (a reused pooled connection) ends what the last user left open.
                    If (st And 8) <> 0 AndAlso Ses IsNot Nothing Then Ses.Reset()
                    Select Case typ
                        Case &H12 : PreLogin()
                        Case &H10 : Login(b)
                        Case 1 : Batch(U.GetString(b, Hdr(b), b.Length - Hdr(b)), New Dictionary(Of String, Object), False)
                        Case 3 : Rpc(b, Hdr(b))
                        Case 14 : Tm(b, Hdr(b))
                        Case 6 : Done(&HFD, &H20, 0, 0)
                        Case Else : Throw New SqlErr(50000, "Unsupported TDS packet type " & typ)
                    End Select
                Catch ex As Exception When Not TypeOf ex Is IOException
                    O.SetLength(0)
                    Dim e = TryCast(ex, SqlErr)
                    Err(If(e Is Nothing, 50000, e.Number), ex.Message)
                    Done(&HFD, 2, 0, 0)
                End Try
                Send()
            Loop Until Ses Is Nothing AndAlso typ = &H10
        Catch ex As IOException
        Finally
            Ses?.Dispose()
            Cli.Close()
        End Try
    End Sub

    Function ReadMsg(ByRef typ As Byte, ByRef st As Byte) As Byte()
        Dim ms As New MemoryStream, h(7) As Byte
        Do
            Net.ReadExactly(h)
            If ms.Length = 0 Then typ = h(0) : st = h(1)
            Dim b(h(2) * 256 + h(3) - 9) As Byte
            Net.ReadExactly(b)
            ms.Write(b)
            If (h(1) And 1) <> 0 Then Return ms.ToArray()
        Loop
    End Function

    ''' <summary>Sends the built response as tabular-result packets of the agreed size.</summary>
    Sub Send()
        Dim b = O.ToArray(), off = 0, id = 1
        O.SetLength(0)
        Do
            Dim n = Math.Min(PacketSize - 8, b.Length - off), last = off + n >= b.Length
            Net.Write(Cat(Bs(4, If(last, 1, 0), (n + 8) >> 8, (n + 8) And 255, 0, 0, id And 255, 0), b.AsSpan(off, n).ToArray()))
            off += n : id += 1
            If last Then Exit Do
        Loop
    End Sub

    Shared Function Hdr(b As Byte()) As Integer
        Return BitConverter.ToInt32(b, 0)
    End Function

    Shared Function Bs(ParamArray v As Integer()) As Byte()
        Return v.Select(Function(x) CByte(x And 255)).ToArray()
    End Function

    Shared Function Cat(ParamArray p As Byte()()) As Byte()
        Return p.SelectMany(Function(x) x).ToArray()
    End Function

    Shared Function I16(v As Integer) As Byte()
        Return BitConverter.GetBytes(CUShort(v And &HFFFF))
    End Function

    Function BV(s As String) As Byte()
        Return Cat(Bs(s.Length), U.GetBytes(s))
    End Function

    Sub Put(ParamArray p As Byte()())
        For Each x In p : O.Write(x) : Next
    End Sub

    Sub Tok(t As Integer, data As Byte())
        Put(Bs(t), I16(data.Length), data)
    End Sub

    Sub Env(t As Integer, nw As Byte(), old As Byte())
        Tok(&HE3, Cat(Bs(t), nw, old))
    End Sub

    Sub Done(t As Integer, status As Integer, cmd As Integer, count As Long)
        Put(Bs(t), I16(status), I16(cmd), BitConverter.GetBytes(count))
    End Sub

    Sub Err(num As Integer, msg As String)
        Tok(&HAA, Cat(BitConverter.GetBytes(num), Bs(1, 16), I16(msg.Length), U.GetBytes(msg), BV("SELLEREN"), BV(""), BitConverter.GetBytes(1)))
    End Sub

    ''' <summary>PRELOGIN answer: version 15.0.2000, encryption not supported (so none is used), no MARS.</summary>
    Sub PreLogin()
        Put(Bs(0, 0, 26, 0, 6, 1, 0, 32, 0, 1, 2, 0, 33, 0, 1, 3, 0, 34, 0, 4, 4, 0, 38, 0, 1, 255),
            Bs(15, 0, 7, &HD0, 0, 0, 2, 0, 0, 0, 0, 0, 0))
    End Sub

    ''' <summary>LOGIN7: any user and password; the database from Initial Catalog must exist.</summary>
    Sub Login(b As Byte())
        PacketSize = Math.Max(512, BitConverter.ToInt32(b, 8))
        Dim db = U.GetString(b, BitConverter.ToUInt16(b, 68), BitConverter.ToUInt16(b, 70) * 2)
        If db = "" Then db = "master"
        Dim f = FindDb(db)
        If f Is Nothing AndAlso Not db.Equals("master", StringComparison.OrdinalIgnoreCase) Then
            ' SQL Server closes the connection after a failed login.
            Err(4060, $"Cannot open database ""{db}"" requested by the login. The login failed.")
            Done(&HFD, 2, 0, 0)
            Return
        End If
        Ses = New Session(If(f, db))
        Env(1, BV(If(f, db)), BV("master"))
        Env(7, Cat(Bs(5), Coll), Bs(0))
        Tok(&HAD, Cat(Bs(1, &H74, 0, 0, 4), BV("Microsoft SQL Server"), Bs(15, 0, 7, &HD0)))
        Env(4, BV(PacketSize.ToString()), BV(PacketSize.ToString()))
        Done(&HFD, 0, 0, 0)
    End Sub

    ''' <summary>Transaction manager requests: begin (5), commit (7), rollback (8), each answered with its ENVCHANGE.</summary>
    Sub Tm(b As Byte(), p As Integer)
        Dim id = Cat(Bs(8), BitConverter.GetBytes(TranId))
        Select Case BitConverter.ToUInt16(b, p)
            Case 5
                Ses.Begin() : TranId += 1
                Env(8, Cat(Bs(8), BitConverter.GetBytes(TranId)), Bs(0))
            Case 7 : Ses.Commit() : Env(9, Bs(0), id)
            Case 8 : Ses.Rollback() : Env(10, Bs(0), id)
            Case Else : Throw New SqlErr(50000, "Unsupported transaction request.")
        End Select
        Done(&HFD, 0, 0, 0)
    End Sub

    ''' <summary>RPC: sp_executesql with the statement, the parameter declarations, then the typed values.</summary>
    Sub Rpc(b As Byte(), p As Integer)
        Dim nl = BitConverter.ToUInt16(b, p), proc As String
        If nl = &HFFFF Then
            proc = If(BitConverter.ToUInt16(b, p + 2) = 10, "sp_executesql", "#" & BitConverter.ToUInt16(b, p + 2)) : p += 4
        Else
            proc = U.GetString(b, p + 2, nl * 2) : p += 2 + nl * 2
        End If
        p += 2
        Dim names As New List(Of String), vals As New List(Of Object), missing As String = Nothing
        While p < b.Length
            Dim n = U.GetString(b, p + 1, b(p) * 2)
            p += 1 + b(p) * 2
            Dim flags = b(p)
            p += 1
            names.Add(n) : vals.Add(Param(b, p))
            If (flags And 2) <> 0 AndAlso missing Is Nothing Then missing = n
        End While
        ' Only sp_executesql runs: a procedure sent by an id other than 10 is named #id above and
        ' refused here with 2812, while SQL Server also serves its other special procedures.
        If Not proc.EndsWith("sp_executesql", StringComparison.OrdinalIgnoreCase) Then Throw New SqlErr(2812, $"Could not find stored procedure '{proc}'.")
        If missing IsNot Nothing Then Throw New SqlErr(8178, $"The parameterized query '({vals(1)}){vals(0)}' expects the parameter '{missing}', which was not supplied.")
        Dim pars As New Dictionary(Of String, Object)
        For i = 2 To names.Count - 1 : pars(names(i)) = vals(i) : Next
        Batch(CStr(vals(0)), pars, True)
    End Sub

    ''' <summary>One RPC parameter value (TYPE_INFO then data) as Long, Double, String, DateTime or Nothing.</summary>
    Function Param(b As Byte(), ByRef p As Integer) As Object
        Dim t = b(p), l As Integer, r As Object = Nothing
        p += 1
        Select Case t
            Case &H26, &H68, &H6D, &H6F, &H6A, &H6C ' INTN BITN FLTN DATETIMN DECIMALN NUMERICN
                Dim sc = If(t = &H6A OrElse t = &H6C, b(p + 2), 0)
                p += If(t = &H6A OrElse t = &H6C, 3, 1)
                l = b(p) : p += 1
                If l = 0 Then Return Nothing
                Select Case t
                    Case &H26 : r = If(l = 1, CLng(b(p)), If(l = 2, BitConverter.ToInt16(b, p), If(l = 4, BitConverter.ToInt32(b, p), BitConverter.ToInt64(b, p))))
                    Case &H68 : r = CLng(b(p))
                    Case &H6D : r = If(l = 4, CDbl(BitConverter.ToSingle(b, p)), BitConverter.ToDouble(b, p))
                    Case &H6F
                        r = If(l = 8, Base.AddDays(BitConverter.ToInt32(b, p)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(b, p + 4) / 0.3)),
                               Base.AddDays(BitConverter.ToUInt16(b, p)).AddMinutes(BitConverter.ToUInt16(b, p + 2)))
                    Case Else
                        Dim m = CDec(New BigInteger(Cat(b.Skip(p + 1).Take(l - 1).ToArray(), Bs(0)))) / CDec(Math.Pow(10, sc))
                        r = If(b(p) = 0, -m, m)
                End Select
            Case &H28 ' DATEN
                l = b(p) : p += 1
                If l = 0 Then Return Nothing
                r = DateTime.MinValue.AddDays(b(p) + b(p + 1) * 256 + b(p + 2) * 65536)
            Case &HE7, &HA7, &HEF, &HAF ' NVARCHAR VARCHAR NCHAR CHAR
                Dim max = BitConverter.ToUInt16(b, p), enc = If(t = &HE7 OrElse t = &HEF, U, Encoding.Latin1)
                p += 7
                If max <> &HFFFF Then
                    l = BitConverter.ToUInt16(b, p) : p += 2
                    If l = &HFFFF Then Return Nothing
                    r = enc.GetString(b, p, l)
                ElseIf BitConverter.ToInt64(b, p) = -1 Then
                    p += 8
                    Return Nothing
                Else
                    ' PLP: chunks of (length, data) ending with a zero length
                    Dim ms As New MemoryStream
                    p += 8
                    Do
                        l = BitConverter.ToInt32(b, p) : p += 4
                        ms.Write(b, p, l) : p += l
                    Loop While l > 0
                    Return enc.GetString(ms.ToArray())
                End If
            Case &H63, &H23 ' NTEXT TEXT
                p += 9
                l = BitConverter.ToInt32(b, p) : p += 4
                If l = -1 Then Return Nothing
                r = If(t = &H63, U, Encoding.Latin1).GetString(b, p, l)
            ' Binary, uniqueidentifier, time, datetime2 and datetimeoffset parameters fail here,
            ' though SQL Server accepts them.
            Case Else : Throw New SqlErr(50000, $"Unsupported parameter type 0x{t:X2}.")
        End Select
        p += l
        Return r
    End Function

    ''' <summary>Runs a batch and writes its results: COLMETADATA, ROWs and a DONE (DONEINPROC in an RPC) each, errors as ERROR.</summary>
    Sub Batch(sql As String, pars As Dictionary(Of String, Object), rpc As Boolean)
        Dim res As New List(Of Result), er As SqlErr = Nothing
        Try
            Ses.Run(sql, pars, res)
        Catch ex As SqlErr
            er = ex
        Catch ex As Exception When Not TypeOf ex Is IOException
            er = New SqlErr(50000, ex.Message)
        End Try
        For i = 0 To res.Count - 1
            Dim r = res(i)
            If r.Cols IsNot Nothing Then Rows(r)
            Done(If(rpc, &HFF, &HFD), &H10 Or If(rpc OrElse er IsNot Nothing OrElse i < res.Count - 1, 1, 0), r.Cmd, r.Count)
        Next
        If er IsNot Nothing Then Err(er.Number, er.Message)
        If rpc Then
            ' The RETURNSTATUS is always 0 and no RETURNVALUE tokens follow, so output parameters
            ' of sp_executesql get no value back, unlike SQL Server, which returns their final
            ' values.
            Put(Bs(&H79), BitConverter.GetBytes(0))
            Done(&HFE, If(er Is Nothing, 0, 2), 0, 0)
        ElseIf er IsNot Nothing OrElse res.Count = 0 Then
            Done(&HFD, If(er Is Nothing, 0, 2), 0, 0)
        End If
    End Sub

    Sub Rows(r As Result)
        Put(Bs(&H81), I16(r.Cols.Count))
        For Each c In r.Cols
            Put(BitConverter.GetBytes(0), I16(1)) ' user type, nullable
            Select Case c.Kind
                Case "INT" : Put(Bs(&H26, 4))
                Case "BIGINT" : Put(Bs(&H26, 8))
                Case "BIT" : Put(Bs(&H68, 1))
                Case "DECIMAL" : Put(Bs(&H6A, 17, c.Prec, c.Scale))
                Case "FLOAT" : Put(Bs(&H6D, 8))
                Case "DATE" : Put(Bs(&H28))
                Case "DATETIME" : Put(Bs(&H6F, 8))
                ' A column wider than 4000 characters, NVARCHAR(MAX) included, is described as
                ' NVARCHAR(4000) with a two-byte length, where SQL Server marks MAX columns with
                ' 0xFFFF and sends their values in chunks.
                Case Else : Put(Bs(&HE7), I16(Math.Min(c.Size, 4000) * 2), Coll)
            End Select
            Put(BV(c.Name))
        Next
        For Each row In r.Rows
            Put(Bs(&HD1))
            For i = 0 To row.Length - 1
                Dim v = row(i), k = r.Cols(i).Kind
                If v Is Nothing Then
                    Put(If(k = "NVARCHAR", I16(&HFFFF), Bs(0)))
                    Continue For
                End If
                Select Case k
                    Case "INT" : Put(Bs(4), BitConverter.GetBytes(CInt(v)))
                    Case "BIGINT" : Put(Bs(8), BitConverter.GetBytes(CLng(v)))
                    Case "BIT" : Put(Bs(1, If(CBool(v), 1, 0)))
                    Case "DECIMAL"
                        Dim m = New BigInteger(Math.Abs(CDec(v)) * CDec(Math.Pow(10, r.Cols(i).Scale))).ToByteArray()
                        Array.Resize(m, 16)
                        Put(Bs(17, If(CDec(v) < 0, 0, 1)), m)
                    Case "FLOAT" : Put(Bs(8), BitConverter.GetBytes(CDbl(v)))
                    Case "DATE" : Put(Bs(3), BitConverter.GetBytes(CDate(v).Subtract(DateTime.MinValue).Days).Take(3).ToArray())
                    Case "DATETIME"
                        Dim d = CDate(v)
                        Put(Bs(8), BitConverter.GetBytes((d.Date - Base).Days), BitConverter.GetBytes(CUInt(Math.Round(d.TimeOfDay.TotalMilliseconds * 0.3))))
                    Case Else
                        Dim s = U.GetBytes(CStr(v))
                        Put(I16(s.Length), s)
                End Select
            Next
        Next
    End Sub
End Class
