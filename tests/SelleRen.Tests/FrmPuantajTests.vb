Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid

''' <summary>
''' FrmPuantaj: the month's TIK_PUANTAJ rows summed per person. Rows are written straight into the
''' database, each test in its own months of 2031.
''' </summary>
Public Class FrmPuantajTests
    ''' <summary>A timesheet day: working time, overtime, excuse, absence (HH:mm texts), days and report flag.</summary>
    Private Shared Sub Gun(pkno As String, tarih As Date, calisma As String, Optional fazla As String = "", Optional mazeret As String = "",
                           Optional devamsiz As String = "", Optional gun As Integer = 1, Optional rapor As Integer = 0)
        ' DEPART is always '1', and PAZARMESAI, RESMITATIL, YILLIKIZIN and EKSIKSAAT are always
        ' empty. The optional values default to empty times, one day and no report.
        Yaz("INSERT INTO TIK_PUANTAJ (PKNO, DEPART, TARIH, CALISMASURESI, FAZLAMESAI, PAZARMESAI, RESMITATIL, YILLIKIZIN, MAZERET, DEVAMSIZLIK, EKSIKSAAT, GUN, RAPOR) " &
            "VALUES (@p0, '1', @p1, @p2, @p3, '', '', '', @p4, @p5, '', @p6, @p7)", pkno, tarih, calisma, fazla, mazeret, devamsiz, gun, rapor)
    End Sub

    ''' <summary>Opens the form, types month and year into the bar and presses Yenile.</summary>
    Private Shared Function Getir(ay As String, yil As String) As Form
        Dim form = FormAc("FrmPuantaj")
        Bul(Of DateEdit)(form, "txtay").Text = ay
        Bul(Of DateEdit)(form, "txtyil").Text = yil
        ' On this form BarButtonItem1 is the list's Yenile.
        Tikla(form, "BarButtonItem1")
        Return form
    End Function

    ''' <summary>The texts the grid shows on the person's row, by field, and the row of the query behind it.</summary>
    Private Shared Function Satir(form As Form, pkno As String, ByRef veri As DataRow) As Dictionary(Of String, String)
        Dim grid = Bul(Of GridControl)(form, "GridControl1")
        Dim tablo = CType(grid.DataSource, DataTable)
        ' Single() throws if the person has no row or more than one row, so the list must hold
        ' exactly one row per PKNO. The same index is then used in the DataGridView, which relies
        ' on the grid keeping the table's order.
        Dim i = tablo.Rows.IndexOf(tablo.Select("PKNO = '" & pkno & "'").Single())
        veri = tablo.Rows(i)
        ' Keyed by the bound field, each value is the text the cell shows. PKNO shows the name and
        ' zero parts stay unpadded, as in "0:0".
        Return CType(grid.Controls(0), DataGridView).Rows(i).Cells.Cast(Of DataGridViewCell).
            ToDictionary(Function(c) c.OwningColumn.DataPropertyName, Function(c) CStr(c.FormattedValue))
    End Function

    <Fact>
    Public Sub Yenile_sums_the_month_per_person_with_names_branches_and_overtime_result()
        ' For 1001, working time is 510 + 555 + 245 = 1310 minutes, shown as "21:50". Overtime is
        ' 90 + 45 = 135 minutes, shown as "2:15". There are 3 days, one of them a report day, and
        ' 2 days counted as worked.
        Gun("1001", #7/1/2031#, "08:30", "01:30")
        Gun("1001", #7/2/2031#, "09:15", "00:45")
        Gun("1001", #7/3/2031#, "04:05", rapor:=1)
        Gun("1002", #7/1/2031#, "08:00", "00:20", "01:00")
        ' For 1002, working time is 480 + 425 = 905 minutes, shown as "15:5". Overtime is 20
        ' minutes, excuse 60 and absence 35.
        Gun("1002", #7/2/2031#, "07:05", devamsiz:="00:35")
        Dim form = Getir("07", "2031")
        Try
            Assert.Equal(2, CType(Bul(Of GridControl)(form, "GridControl1").Controls(0), DataGridView).Rows.Count)
            Dim veri As DataRow = Nothing
            Dim ahmet = Satir(form, "1001", veri)
            Assert.Equal({"Ahmet Yılmaz", "Merkez Şube", "3", "1", "2", "21:50", "2:15", "0:0", "0:0"},
                         {ahmet("PKNO"), ahmet("SUBE"), ahmet("GUN"), ahmet("RAPOR"), ahmet("CALISILANGUN"), ahmet("CALISMASURE"), ahmet("FAZLAMESAISURE"), ahmet("MAZERETSURE"), ahmet("DEVAMSIZLIKSURE")})
            Assert.Equal({1310L, 135L}, {CLng(veri!CALISMASURESITOPLAMDK), CLng(veri!FAZLAMESAISONUC)})
            ' CALISMASURESIGUN goes past 24 hours as "21:50:00", while FAZLAMESAISAAT is padded as
            ' "02:15:00".
            Assert.Equal({"21:50:00", "2:15", "02:15:00"}, {veri!CALISMASURESIGUN, veri!FAZLAMESAISONUCSURE, veri!FAZLAMESAISAAT})

            ' Overtime 20 minutes less 60 of excuse and 35 of absence: -75, shown unpadded as "-1:-15".
            Dim ayse = Satir(form, "1002", veri)
            Assert.Equal({"Ayşe Demir", "Merkez Şube", "2", "0", "2", "15:5", "0:20", "1:0", "0:35"},
                         {ayse("PKNO"), ayse("SUBE"), ayse("GUN"), ayse("RAPOR"), ayse("CALISILANGUN"), ayse("CALISMASURE"), ayse("FAZLAMESAISURE"), ayse("MAZERETSURE"), ayse("DEVAMSIZLIKSURE")})
            ' The minus sign stays on both parts: -75 minutes splits into -1 hour and -15 minutes.
            Assert.Equal({-75L, -1L, -15L}, {CLng(veri!FAZLAMESAISONUC), CLng(veri!FAZLAMESAISONUCSAAT), CLng(veri!FAZLAMESAISONUCDAKIKA)})
            Assert.Equal("-1:-15", veri!FAZLAMESAISONUCSURE)

            ' Dışa Ver names a column after its band as well, so that every "Süre" can be told apart.
            Dim satirlar = DisaVer(form, "BarButtonItem2", IO.Path.Combine(Klasor, "puantaj.xlsx"))
            ' Seven band columns end in "Süreleri Süre", in grid order.
            Assert.Equal({"Calışma Süreleri Süre", "Yıllık İzin Süreleri Süre", "Resmi Tatil Süreleri Süre", "Fazla Mesai Süreleri Süre",
                          "Pazar Çalışma Süreleri Süre", "Devamsızlık Süreleri Süre", "Mazeret Süreleri Süre"}, satirlar(0).Keys.Where(Function(k) k.EndsWith("Süreleri Süre")))
            Assert.Equal({"Ahmet Yılmaz", "21:50", "2:15"}, {satirlar(0)("Personel Bilgileri PK No"), satirlar(0)("Calışma Süreleri Süre"), satirlar(0)("Fazla Mesai Süreleri Süre")})
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Other_months_are_left_out_and_a_person_without_personnel_row_still_shows()
        ' Only the August 2031 row of 1003 counts. The September 2031 and August 2030 rows are
        ' left out, which gives 1 day and "8:0".
        Gun("1003", #8/4/2031#, "08:00")
        Gun("1003", #9/1/2031#, "07:00")
        Gun("1003", #8/4/2030#, "06:00")
        ' P3108 has no personnel row.
        Gun("P3108", #8/5/2031#, "05:30")
        Dim form = Getir("08", "2031")
        Try
            ' The rows are sorted here, so the check does not depend on the grid's order.
            Assert.Equal({"1003", "P3108"}, CType(Bul(Of GridControl)(form, "GridControl1").DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) CStr(r!PKNO)).OrderBy(Function(p) p))
            Dim veri As DataRow = Nothing
            Dim mehmet = Satir(form, "1003", veri)
            Assert.Equal({"Mehmet Kaya", "1", "8:0"}, {mehmet("PKNO"), mehmet("GUN"), mehmet("CALISMASURE")})
            Dim yok = Satir(form, "P3108", veri)
            ' Without a personnel row the name is empty and SUBE is DBNull, yet the day and its
            ' time still show.
            Assert.Equal({"", "1", "5:30"}, {yok("PKNO"), yok("GUN"), yok("CALISMASURE")})
            Assert.True(IsDBNull(veri!SUBE))
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Names_and_branches_come_from_the_HR_database_that_the_settings_name()
        ' A second HR database of the same schema, where person 2001 works in its branch 1.
        Const Ik = "OBREDEX_IK2"
        ' The schema script is rerun under the new database name. It is split into batches at
        ' lines starting with "GO", and blank batches are skipped.
        For Each komut In IO.File.ReadAllText(IO.Path.Combine(Kok(), "src", "Database", "OBREDEX_IK.sql")).Replace("OBREDEX_IK", Ik).Split({vbLf & "GO"}, StringSplitOptions.RemoveEmptyEntries)
            If komut.Trim() <> "" Then Yaz(komut)
        Next
        Yaz($"INSERT INTO {Ik}..TIK_TANSIRKET (SIRAD, SIRDURUM) VALUES (N'İkinci Şube', '1')")
        ' Person 2001 points at branch 1, which the check expects to read "İkinci Şube".
        Yaz($"INSERT INTO {Ik}..TIK_PERSONEL (PERPKNO, PERADI, PERSOYAD, PERCALISTIGISUBE) VALUES ('2001', N'Zeynep', N'Arslan', 1)")
        Yaz($"INSERT INTO {Ik}..TIK_PUANTAJ (PKNO, TARIH, CALISMASURESI, GUN, RAPOR) VALUES ('2001', '2031-10-06', '08:00', 1, 0)")
        ' Every later test expects OBREDEX_IK, so Finally puts the name back.
        Ayarlar()("IKName") = Ik
        ' form starts as Nothing outside Try, so Finally can close it only if Getir got that far.
        Dim form As Form = Nothing
        Try
            form = Getir("10", "2031")
            Dim veri As DataRow = Nothing
            Dim zeynep = Satir(form, "2001", veri)
            ' The name and branch are found only in OBREDEX_IK2, so they show that the form
            ' followed IKName.
            Assert.Equal({"Zeynep Arslan", "İkinci Şube", "8:0"}, {zeynep("PKNO"), zeynep("SUBE"), zeynep("CALISMASURE")})
        Finally
            Ayarlar()("IKName") = "OBREDEX_IK"
            form?.Close()
        End Try
    End Sub
End Class
