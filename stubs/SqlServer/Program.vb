' Stands in for Microsoft SQL Server: the start, the --init scripts and the loopback listener.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text.RegularExpressions
Imports System.Threading

Module Program
    ''' <summary>The data folder: one SQLite file NAME.db per database.</summary>
    Public DataDir As String = "SqlData"

    ''' <summary>The stored name of database <paramref name="name"/> (case-insensitive), or Nothing.</summary>
    Public Function FindDb(name As String) As String
        For Each f In Directory.GetFiles(DataDir, "*.db")
            Dim n = Path.GetFileNameWithoutExtension(f)
            If String.Equals(n, name, StringComparison.OrdinalIgnoreCase) Then Return n
        Next
        Return Nothing
    End Function

    Sub Main(args As String())
        Dim port = 1433, inits As New List(Of String)
        For i = 0 To args.Length - 2 Step 2
            Select Case args(i)
                Case "--port" : port = CInt(args(i + 1))
                Case "--data" : DataDir = args(i + 1)
                Case "--init" : inits.Add(args(i + 1))
            End Select
        Next
        DataDir = Path.GetFullPath(DataDir)
        Directory.CreateDirectory(DataDir)
        ' The scripts build a fresh data folder only, so a restart keeps the data as it is.
        If Directory.GetFiles(DataDir, "*.db").Length = 0 Then
            Using s As New Session("master")
                For Each f In inits
                    For Each b In Regex.Split(File.ReadAllText(f), "^\s*GO\s*$", RegexOptions.Multiline Or RegexOptions.IgnoreCase)
                        Try
                            s.Run(b, New Dictionary(Of String, Object), New List(Of Result))
                        Catch ex As Exception
                            Console.Error.WriteLine(f & ": " & ex.Message)
                        End Try
                    Next
                Next
            End Using
        End If
        Dim l As New TcpListener(IPAddress.Loopback, port)
        l.Start()
        Console.WriteLine("listening 127.0.0.1:" & CType(l.LocalEndpoint, IPEndPoint).Port)
        Console.Out.Flush()
        Do
            Dim c = l.AcceptTcpClient()
            Dim t As New Thread(AddressOf New Tds(c).Serve) With {.IsBackground = True}
            t.Start()
        Loop
    End Sub
End Module
