Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests share: the SQL Server stand-in, started once on a free port with a fresh data
''' folder, the schema and the sample data; the forms opened as the start opens them; and the
''' forms' own dialogs answered as a user would.
''' </summary>
Public Module Ortam
    Public ReadOnly Klasor As String = IO.Path.Combine(IO.Path.GetTempPath(), "SelleRenTest" & Guid.NewGuid().ToString("N"))
    Private Baglanti As String
    Private Sunucu As Process

    ''' <summary>The project's root folder, where SelleRen.sln is.</summary>
    Public Function Kok() As String
        Dim klasor As String = AppDomain.CurrentDomain.BaseDirectory
        While Not IO.File.Exists(IO.Path.Combine(klasor, "SelleRen.sln"))
            klasor = IO.Path.GetDirectoryName(klasor.TrimEnd("/"c))
        End While
        Return klasor
    End Function

    ''' <summary>The program's My.Settings, which the start reads.</summary>
    Public Function Ayarlar() As Configuration.SettingsBase
        Return GetType(SelleRen.Program).Assembly.GetType("SelleRen.My.MySettings").GetProperty("Default").GetValue(Nothing)
    End Function

    Private Sub SunucuBaslat()
        If Baglanti IsNot Nothing Then Return
        Dim kok As String = Ortam.Kok()
        Dim dll As String = IO.Directory.GetFiles(IO.Path.Combine(kok, "stubs", "SqlServer", "bin"), "SqlServer.dll", IO.SearchOption.AllDirectories).
            OrderByDescending(Function(d) IO.File.GetLastWriteTime(d)).First()
        Dim bilgi As New ProcessStartInfo("dotnet", String.Format("""{0}"" --port 0 --data ""{1}"" --init ""{2}"" --init ""{3}""",
            dll, IO.Path.Combine(Klasor, "veri"), IO.Path.Combine(kok, "src", "Database", "OBREDEX_IK.sql"), IO.Path.Combine(kok, "stubs", "SqlServer", "OrnekVeri.sql"))) With
            {.UseShellExecute = False, .RedirectStandardOutput = True}
        Sunucu = Process.Start(bilgi)
        Dim satir As String = Sunucu.StandardOutput.ReadLine()
        AddHandler AppDomain.CurrentDomain.DomainUnload, Sub() Sunucu.Kill()
        Baglanti = "Data Source=127.0.0.1," & satir.Substring(satir.LastIndexOf(":"c) + 1) & ";Initial Catalog=OBREDEX_IK;User ID=sa;Password=SelleRen;Encrypt=False"
        Dim ayarlar = Ortam.Ayarlar()
        ayarlar("Baglanti") = Baglanti
        ayarlar("LayoutPath") = IO.Path.Combine(Klasor, "Layout")
    End Sub

    ''' <summary>
    ''' Opens the form as SelleRen.exe FORMNAME does and shows it.
    ''' </summary>
    Public Function FormAc(ad As String) As Form
        SunucuBaslat()
        Dim form As Form = SelleRen.Program.FormAc(ad)
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>
    ''' Rows straight from the database, to see what the forms wrote.
    ''' </summary>
    Public Function Sorgu(sql As String) As DataTable
        SunucuBaslat()
        Dim tablo As New DataTable
        Using adaptor As New SqlClient.SqlDataAdapter(sql, Baglanti)
            adaptor.Fill(tablo)
        End Using
        Return tablo
    End Function

    ''' <summary>
    ''' Writes rows straight into the database, with @p0, @p1 … for the values.
    ''' </summary>
    Public Sub Yaz(sql As String, ParamArray degerler As Object())
        SunucuBaslat()
        Using baglan As New SqlClient.SqlConnection(Baglanti), komut As New SqlClient.SqlCommand(sql, baglan)
            For i As Integer = 0 To degerler.Length - 1
                komut.Parameters.AddWithValue("@p" & i, degerler(i))
            Next
            baglan.Open()
            komut.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Double-clicks a data row of the grid.
    ''' </summary>
    Public Sub CiftTikla(grid As DevExpress.XtraGrid.GridControl, satir As Integer)
        Dim liste = CType(grid.Controls(0), DataGridView)
        liste.CurrentCell = liste.Rows(satir).Cells.Cast(Of DataGridViewCell).First(Function(c) c.Visible)
        GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(liste, {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    Public Function Bul(Of T As Control)(form As Form, ad As String) As T
        Return CType(form.Controls.Find(ad, True).Single(), T)
    End Function

    Public Iterator Function Tumu(ana As Control) As IEnumerable(Of Control)
        For Each c As Control In ana.Controls
            Yield c
            For Each alt In Tumu(c)
                Yield alt
            Next
        Next
    End Function

    ''' <summary>
    ''' Clicks the bar button that the form shows under this name.
    ''' </summary>
    Public Sub Tikla(form As Form, ad As String)
        Dim dugme = Tumu(form).OfType(Of ToolStrip)().SelectMany(Function(s) s.Items.Cast(Of ToolStripItem)).First(Function(i) i.Name = ad)
        dugme.PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Moves, clicks and presses keys on the X display as the user's mouse and keyboard do (an
    ''' xdotool command line), and lets the program take what it gets.
    ''' </summary>
    Public Sub Xdotool(komut As String)
        Process.Start("xdotool", komut).WaitForExit()
        Dim son = Date.Now.AddMilliseconds(300)
        While Date.Now < son
            Application.DoEvents()
        End While
    End Sub

    ''' <summary>
    ''' Runs the action and hands each dialog it opens, in order, to the next step; gives back the
    ''' text of every message box met.
    ''' </summary>
    Public Function Diyalog(eylem As Action, ParamArray adimlar As Action(Of Form)()) As List(Of String)
        Dim mesajlar As New List(Of String)
        Dim onceki As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form))
        Dim sira As Integer = 0
        Dim zaman As New Timer With {.Interval = 50}
        AddHandler zaman.Tick,
            Sub()
                For Each f In Application.OpenForms.Cast(Of Form).ToList()
                    If f.Visible AndAlso onceki.Add(f) Then
                        Dim metin = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                        If metin IsNot Nothing Then mesajlar.Add(CStr(metin.GetValue(f)))
                        If sira < adimlar.Length Then adimlar(sira)(f) Else Cevap(DialogResult.OK)(f)
                        sira += 1
                        Exit For
                    End If
                Next
            End Sub
        zaman.Start()
        Try
            eylem()
            Application.DoEvents()
        Finally
            zaman.Stop()
            zaman.Dispose()
        End Try
        Return mesajlar
    End Function

    ''' <summary>
    ''' Presses the form's export button, writes the list to the file in the export dialog and gives
    ''' back the file's rows by header.
    ''' </summary>
    Public Function DisaVer(form As Form, dugme As String, dosya As String) As List(Of IDictionary(Of String, Object))
        Dim mesajlar = Diyalog(Sub() Tikla(form, dugme),
            Sub(d)
                d.Controls.Find("txtDosya", True).Single().Text = dosya
                ' Pressed once this step is over, so that the next step can answer its message.
                d.BeginInvoke(New Action(AddressOf CType(d.Controls.Find("btnKaydet", True).Single(), Button).PerformClick))
            End Sub,
            Cevap(DialogResult.OK))
        Assert.Equal({"Liste dışa verildi: " & dosya}, mesajlar)
        Return MiniExcelLibs.MiniExcel.Query(dosya, useHeaderRow:=True).Cast(Of IDictionary(Of String, Object)).ToList()
    End Function

    ''' <summary>
    ''' A message box step: presses the button that gives this answer.
    ''' </summary>
    Public Function Cevap(sonuc As DialogResult) As Action(Of Form)
        Return Sub(f)
                   Dim dugmeler = f.Controls.OfType(Of Button)()
                   ' A box without that answer gets its first button, so the test fails instead of hanging.
                   Dim dugme = If(dugmeler.FirstOrDefault(Function(b) b.DialogResult = sonuc OrElse b.Text = sonuc.ToString()), dugmeler.First())
                   dugme.PerformClick()
               End Sub
    End Function

    ''' <summary>
    ''' A file dialog step: types the file name and presses Open.
    ''' </summary>
    Public Function DosyaSec(dosya As String) As Action(Of Form)
        Return Sub(f)
                   f.Controls.OfType(Of ComboBox)().First(Function(c) c.Text = "").Text = dosya
                   f.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open").PerformClick()
               End Sub
    End Function
End Module
