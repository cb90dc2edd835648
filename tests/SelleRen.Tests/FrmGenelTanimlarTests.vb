Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid

Public Class FrmGenelTanimlarTests
    Private Shared ReadOnly M As New ObredexCommon.Obredex.Editors.Messages("")

    <Fact>
    Public Sub Departman_tab_saves_loads_updates_and_deletes()
        ' A department row stores the typed name in both TANDEPKOD and TANDEPACIK, with
        ' TANDEPBAGLIKOD and TANDEPTUR both 1. The update condition checks only the two name
        ' columns.
        Sekme("tabDepartman", "GridControl1", "TIK_TANDEPARTMAN", "TANDEPID",
              {"txtDepartmanAdi", "Ar-Ge Birimi"}, "TANDEPKOD=N'Ar-Ge Birimi' AND TANDEPACIK=N'Ar-Ge Birimi' AND TANDEPBAGLIKOD=1 AND TANDEPTUR=1",
              {"txtDepartmanAdi", "Ar-Ge ve Tasarım"}, "TANDEPKOD=N'Ar-Ge ve Tasarım' AND TANDEPACIK=N'Ar-Ge ve Tasarım'")
    End Sub

    <Fact>
    Public Sub Alt_departman_tab_saves_loads_updates_and_deletes()
        ' Tabs with a single name box share one shape: a first name is saved, a second replaces
        ' it, and each is found by ADI.
        Sekme("tabAltDepartman", "GridControl2", "TIK_TANALTDEPARTMAN", "ID",
              {"txtAltDepartmanAdi", "Kalite Kontrol"}, "ADI=N'Kalite Kontrol'", {"txtAltDepartmanAdi", "Kalite Güvence"}, "ADI=N'Kalite Güvence'")
    End Sub

    <Fact>
    Public Sub Gorevler_tab_saves_loads_updates_and_deletes()
        Sekme("tabGorevler", "GridControl3", "TIK_TANGOREV", "ID",
              {"txtGorevAdi", "Forklift Operatörü"}, "ADI=N'Forklift Operatörü'", {"txtGorevAdi", "Vinç Operatörü"}, "ADI=N'Vinç Operatörü'")
    End Sub

    <Fact>
    Public Sub Servisler_tab_saves_loads_updates_and_deletes()
        Sekme("tabServisler", "GridControl4", "TIK_TANSERVISLER", "ID",
              {"txtServisAdı", "Gebze Servisi"}, "ADI=N'Gebze Servisi'", {"txtServisAdı", "Gebze Hattı"}, "ADI=N'Gebze Hattı'")
    End Sub

    <Fact>
    Public Sub Durum_tab_saves_loads_updates_and_deletes()
        Sekme("tabDurum", "GridControl5", "TIK_TANDURUM", "ID",
              {"txtDurumAdi", "Askerde"}, "ADI=N'Askerde'", {"txtDurumAdi", "Ücretsiz İzinde"}, "ADI=N'Ücretsiz İzinde'")
    End Sub

    <Fact>
    Public Sub Firma_tab_saves_loads_updates_and_deletes()
        ' The first save fills every firm column, so the update condition is the same text with
        ' only the phone number swapped by Replace.
        Dim k = "SIRAD=N'Yıldız Tekstil' AND SIRADRES=N'Atatürk Cad. 5' AND SIRIL='Bursa' AND SIRILCE=N'Nilüfer' AND SIRTEL='02241234567' AND SIRFAKS='02241234568' AND SIRVERHESNO='9876543210'"
        ' This branch, holding only a name, is written before the form opens, so GridControl6
        ' lists it when BosSatir looks for it.
        Yaz("INSERT INTO OBREDEX_IK..TIK_TANSIRKET(SIRAD) VALUES (@p0)", "Adsız Şube")
        Sekme("tabFirma", "GridControl6", "TIK_TANSIRKET", "SIRID",
              {"txtFirmaAdi", "Yıldız Tekstil", "txtFirmaAdres", "Atatürk Cad. 5", "txtFirmaIl", "Bursa", "txtFirmaIlce", "Nilüfer",
               "txtFirmaTelefon", "02241234567", "txtFirmaFax", "02241234568", "txtFirmaVergiNo", "9876543210"}, k,
              {"txtFirmaTelefon", "02249990000"}, k.Replace("02241234567", "02249990000"),
              Sub(f, r)
                  ' The sample branch after a full firm: each of its own (empty) fields replaces the firm's.
                  Dim g = Bul(Of GridControl)(f, "GridControl6")
                  ' Satir uses SingleOrDefault, so exactly one row of this name must be in the
                  ' grid.
                  CiftTikla(g, Satir(g, "SIRAD='Merkez Şube'"))
                  Assert.Equal({"Merkez Şube", "", "İstanbul", "", "", "", ""},
                               {"txtFirmaAdi", "txtFirmaAdres", "txtFirmaIl", "txtFirmaIlce", "txtFirmaTelefon", "txtFirmaFax", "txtFirmaVergiNo"}.Select(Function(n) Bul(Of TextEdit)(f, n).Text))
                  BosSatir(f, "GridControl6", "SIRAD='Adsız Şube'", "SIRID", "txtFirmaId", {"txtFirmaAdres", "txtFirmaIl", "txtFirmaIlce", "txtFirmaTelefon", "txtFirmaFax", "txtFirmaVergiNo"})
              End Sub)
    End Sub

    <Fact>
    Public Sub Bordro_tab_saves_loads_updates_and_deletes()
        ' Ekle writes the row before Sekme opens the form, so the grid lists it. The returned key
        ' becomes BosSatir's filter.
        Dim bos = Ekle("TIK_TANBORDRO", "ALANADI", "Boş Alan")
        ' Replace turns 125 into 140 and GOSTER=1 into GOSTER=0, matching the new coefficient and
        ' the cleared check in the update.
        Dim k = "ALANADI=N'Gece Zammı' AND KISAADI='GZ' AND ALANTURU=N'Bilgi (B)' AND KATSAYI=125 AND ALAN=N'Normal Çalışma' AND KISISELBORDRODAGOSTER=1"
        Sekme("tabBordro", "GridControl7", "TIK_TANBORDRO", "ALANID",
              {"txtBordroAlanAdi", "Gece Zammı", "txtBordroKisaAdi", "GZ", "cmbBordroAlanTuru", "Bilgi (B)", "txtKatsayi", "125",
               "cmbAlan", "Normal Çalışma", "txtKisisel", True}, k,
              {"txtKatsayi", "140", "txtKisisel", False}, k.Replace("125", "140").Replace("GOSTER=1", "GOSTER=0"),
              Sub(f, r)
                  ' The grid row carries a KISISELBORDRODAGOSTER2 column, which reads True for a
                  ' row saved with the check on.
                  Assert.Equal(True, r("KISISELBORDRODAGOSTER2"))
                  BosSatir(f, "GridControl7", $"ALANID={bos}", "ALANID", "txtBordroAlanId", {"txtBordroKisaAdi", "cmbBordroAlanTuru", "cmbAlan"})
                  ' Loading the near-empty row clears the check box too, not only the text boxes.
                  Assert.False(Bul(Of CheckEdit)(f, "txtKisisel").Checked)
              End Sub)
    End Sub

    <Fact>
    Public Sub Donem_tab_saves_with_group_and_payroll_lookups_loads_updates_and_deletes()
        ' The group and both payroll fields are written first so the lookups list them when the
        ' form opens. bos is a period row holding only its name.
        Dim grup = Ekle("TIK_TANCALISMAGRUP", "GRUPADI", "Mart Vardiya Grubu"), eksi = Ekle("TIK_TANBORDRO", "ALANADI", "Eksik Mesai Alanı"),
            arti = Ekle("TIK_TANBORDRO", "ALANADI", "Fazla Mesai Alanı"), bos = Ekle("TIK_TANDONEM", "ADI", "Boş Dönem")
        ' Dates typed day.month.year, such as 01.03.2032, must be stored as 2032-03-01. Hour
        ' values such as 08:30 are compared as quoted text.
        Dim k = $"ADI='Mart 2032' AND GRUBU={grup} AND BASTAR='2032-03-01' AND BITTAR='2032-03-31' AND CALISMAEKSIGISAAT='08:30' AND CALISMAEKSIGIGUN=1" &
                $" AND CIKARILACAGIALAN={eksi} AND CALISMAFAZLALIGISAAT='04:00' AND CALISMAFAZLALIGIGUN=2 AND EKLENECEGIALAN={arti}"
        Sekme("tabDonem", "GridControl8", "TIK_TANDONEM", "ID",
              {"txtDonemAdi", "Mart 2032", "txtDonemGrubu", grup, "txtDonemBasTar", "01.03.2032", "txtDonemBitTar", "31.03.2032",
               "txtDonemCalismaEksigi", "08:30", "txtDonemCalismaEksigiGun", "1", "txtDonemCikarilacagiAlan", eksi,
               "txtDonemCalismaFazlaligi", "04:00", "txtDonemCalismaFazlaligiGun", "2", "txtDonemEklenecegiAlan", arti}, k,
              {"txtDonemBitTar", "30.04.2032"}, k.Replace("2032-03-31", "2032-04-30"),
              Sub(f, r)
                  ' The lookups were given bare keys yet show names, so each key was found in its
                  ' list.
                  Assert.Equal("Mart Vardiya Grubu", Bul(Of LookUpEdit)(f, "txtDonemGrubu").Text)
                  Assert.Equal("Eksik Mesai Alanı", Bul(Of LookUpEdit)(f, "txtDonemCikarilacagiAlan").Text)
                  Assert.Equal("Fazla Mesai Alanı", Bul(Of LookUpEdit)(f, "txtDonemEklenecegiAlan").Text)
                  BosSatir(f, "GridControl8", $"ID={bos}", "ID", "txtDonemId", {"txtDonemCalismaEksigi", "txtDonemCalismaFazlaligi"})
              End Sub)
    End Sub

    <Fact>
    Public Sub Kesinti_kazanc_tab_saves_loads_updates_and_deletes()
        ' The update changes only the name, so HESDIKKATEAL must still be 1 from the first save.
        Sekme("tabKesintiKazanc", "GridControl9", "TIK_TANKESINTIKAZANC", "ID",
              {"txtKesintiTuru", "Sendika Aidatı", "chkHesaplamaDikkat", True}, "TUR=N'Sendika Aidatı' AND HESDIKKATEAL=1",
              {"txtKesintiTuru", "Sendika Kesintisi"}, "TUR=N'Sendika Kesintisi' AND HESDIKKATEAL=1",
              Sub(f, r) Assert.Equal(True, r("HESDIKKATEAL2")))
    End Sub

    <Fact>
    Public Sub Tatiller_tab_saves_with_payroll_lookup_loads_updates_and_deletes()
        Dim alan = Ekle("TIK_TANBORDRO", "ALANADI", "Bayram Mesaisi Alanı"), bos = Ekle("TIK_TANTATIL", "ADI", "Boş Tatil")
        Dim k = $"ADI=N'Cumhuriyet Bayramı' AND KISAADI='CB' AND HAKEDILENSURE='07:30' AND EKBORDROALANI={alan} AND EKLENECEKGUN=1 AND CALHESAPTUR=3"
        ' The radio group gets child index 3 on the first save and 1 on the second, stored as
        ' CALHESAPTUR 3 and 1. Replace("TUR=3", "TUR=1") matches only that column in k.
        Sekme("tabTatiller", "GridControl10", "TIK_TANTATIL", "ID",
              {"txtTatilAdi", "Cumhuriyet Bayramı", "txtTatilKisaAdi", "CB", "txtTatilHakedilenSure", "07:30", "txtTatilBordroAlani", alan,
               "txtTatilCalismaGun", "1", "radioCalismaHesaplamaTuru", 3}, k,
              {"radioCalismaHesaplamaTuru", 1}, k.Replace("TUR=3", "TUR=1"),
              Sub(f, r)
                  Assert.Equal("Bayram Mesaisi Alanı", Bul(Of LookUpEdit)(f, "txtTatilBordroAlani").Text)
                  BosSatir(f, "GridControl10", $"ID={bos}", "ID", "txtTatilId", {"txtTatilKisaAdi"})
                  ' The near-empty row leaves no radio button chosen, so SelectedIndex is -1.
                  Assert.Equal(-1, Bul(Of RadioGroup)(f, "radioCalismaHesaplamaTuru").SelectedIndex)
              End Sub)
    End Sub

    <Fact>
    Public Sub An_empty_name_is_refused_on_every_tab_before_any_question()
        ' One form serves all ten tabs; the loop only changes the selected tab.
        Dim f = Ac()
        Try
            For Each s In {"Departman|txtDepartmanAdi|Departman|TIK_TANDEPARTMAN", "AltDepartman|txtAltDepartmanAdi|Alt Departman|TIK_TANALTDEPARTMAN",
                           "Gorevler|txtGorevAdi|Görev|TIK_TANGOREV", "Servisler|txtServisAdı|Servis|TIK_TANSERVISLER", "Durum|txtDurumAdi|Durum|TIK_TANDURUM",
                           "Firma|txtFirmaAdi|Firma|TIK_TANSIRKET", "Bordro|txtBordroAlanAdi|Alan|TIK_TANBORDRO", "Donem|txtDonemAdi|Dönem|TIK_TANDONEM",
                           "KesintiKazanc|txtKesintiTuru|Kesinti|TIK_TANKESINTIKAZANC", "Tatiller|txtTatilAdi|Tatil|TIK_TANTATIL"}
                ' Each entry is tab suffix|name box|label|table. The condition 1=1 counts every
                ' row of the table before the attempt.
                Dim p = s.Split("|"c), once = Say(p(3), "1=1")
                Sec(f, "tab" & p(0))
                ' Three spaces must count as empty, so blanks alone do not pass the name check.
                Gir(f, {p(1), "   "})
                ' A one-item list means the warning came without any save question, for example
                ' "Lütfen Görev Adı Giriniz ..." on Gorevler.
                Assert.Equal({$"Lütfen {p(2)} Adı Giriniz ..."}, Kaydet(f))
                Assert.Equal(once, Say(p(3), "1=1"))
            Next
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Cancel_at_the_save_or_delete_question_writes_nothing()
        ' The row is written before opening, so GridControl3 lists it to load for the delete.
        Yaz("INSERT INTO OBREDEX_IK..TIK_TANGOREV(ADI) VALUES (@p0)", "Gece Bekçisi")
        Dim f = Ac()
        Try
            Sec(f, "tabGorevler")
            Gir(f, {"txtGorevAdi", "Kaynakçı"})
            ' With Cancel as the answer, only the save question appears, and no row with the typed
            ' name is written.
            Assert.Equal({M.AskSave}, Diyalog(Sub() Tikla(f, "btnKaydet"), Cevap(DialogResult.Cancel)))
            Assert.Equal(0, Say("TIK_TANGOREV", "ADI=N'Kaynakçı'"))
            Dim g = Bul(Of GridControl)(f, "GridControl3")
            CiftTikla(g, Satir(g, "ADI='Gece Bekçisi'"))
            Assert.Equal({M.AskDelete}, Diyalog(Sub() Tikla(f, "btnSil"), Cevap(DialogResult.Cancel)))
            ' The loaded row survives the cancelled delete.
            Assert.Equal(1, Say("TIK_TANGOREV", "ADI=N'Gece Bekçisi'"))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Sil_with_no_record_loaded_says_so_on_every_tab()
        Dim f = Ac()
        Try
            ' Every page the tab control holds is tried, each by its own name.
            For Each p As TabPage In Bul(Of TabControl)(f, "XtraTabControl1").TabPages
                Sec(f, p.Name)
                ' A fresh form has no record loaded, so every tab warns without asking.
                Assert.Equal({"Silinecek Kayıt Bulunamadı ..."}, Diyalog(Sub() Tikla(f, "btnSil")))
            Next
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub A_failing_save_is_rolled_back_with_its_error_and_can_be_retried()
        ' The group and payroll keys are written first so the retry can choose them.
        Dim grup = Ekle("TIK_TANCALISMAGRUP", "GRUPADI", "Mayıs Grubu"), alan = Ekle("TIK_TANBORDRO", "ALANADI", "Mayıs Ek Alanı")
        Dim f = Ac()
        Try
            Sec(f, "tabDonem")
            Gir(f, {"txtDonemAdi", "Mayıs 2032", "txtDonemBasTar", "01.05.2032", "txtDonemBitTar", "31.05.2032"})
            ' Without a group, the save is asked and then fails. The second message names the
            ' @GRUBU parameter, and no row of that name is written.
            Dim ms = Kaydet(f)
            Assert.Equal(2, ms.Count)
            Assert.Equal(M.AskSave, ms(0))
            Assert.Contains("@GRUBU", ms(1))
            Assert.Equal(0, Say("TIK_TANDONEM", "ADI='Mayıs 2032'"))
            ' Integer keys go through Gir's EditValue branch to fill the two lookups. The same
            ' name then saves on the retry.
            Gir(f, {"txtDonemGrubu", grup, "txtDonemEklenecegiAlan", alan})
            Assert.Equal({M.AskSave, M.Saved}, Kaydet(f))
            Assert.Equal(1, Say("TIK_TANDONEM", $"ADI='Mayıs 2032' AND GRUBU={grup} AND EKLENECEGIALAN={alan}"))
            ' With the server out of reach (a port where none listens) the save says why.
            Dim baglan = CType(f.GetType().GetField("Baglan", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f), SqlClient.SqlConnection)
            ' Port 1 on the local machine with a two-second timeout makes the next open fail
            ' quickly, rather than after the default 15 seconds.
            baglan.ConnectionString = New SqlClient.SqlConnectionStringBuilder(baglan.ConnectionString) With {.DataSource = "127.0.0.1,1", .ConnectTimeout = 2}.ConnectionString
            Gir(f, {"txtDonemAdi", "Haziran 2032"})
            ' The reply is the save question followed by one message about the failure.
            ms = Kaydet(f)
            Assert.Equal(2, ms.Count)
            Assert.Equal(M.AskSave, ms(0))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Kapat_closes_and_each_grid_keeps_its_layout_across_runs()
        Dim f = Ac()
        ' The lambda looks the column up again on whatever form it is given, because the reopened
        ' form has new grid objects.
        Dim sutun = Function(g As Form) CType(Bul(Of GridControl)(g, "GridControl8").MainView, Views.Grid.GridView).Columns.First(Function(c) c.FieldName = "CALISMAFAZLALIGIGUN")
        sutun(f).Visible = False
        Tikla(f, "btnKapat")
        Assert.True(f.IsDisposed)
        ' Closing has left ten layout files, one for each of the grids GridControl1 to
        ' GridControl10 the tab tests use.
        Assert.Equal(10, IO.Directory.GetFiles(IO.Path.Combine(Klasor, "Layout"), "ADMIN_FrmGenelTanimlar_GridView*.xml").Length)
        f = Ac()
        Try
            ' The hidden column is still hidden after reopening, so the saved layout was read
            ' back.
            Assert.False(sutun(f).Visible)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Escape_closes_an_open_drop_down_first_and_then_the_form()
        Dim f = Ac()
        Try
            Sec(f, "tabBordro")
            Bul(Of TextEdit)(f, "txtBordroAlanAdi").Text = "Gece Zammı"
            ' Single requires the combo to have exactly one Button child, its drop-down button.
            Dim dugme = Bul(Of ComboBoxEdit)(f, "cmbBordroAlanTuru").Controls.OfType(Of Button)().Single()
            ' Integer division finds the button's middle: a 17 by 20 button is clicked at 8, 10,
            ' then turned into screen coordinates for Xdotool.
            Dim yer = dugme.PointToScreen(New Point(dugme.Width \ 2, dugme.Height \ 2))
            Xdotool($"mousemove {yer.X} {yer.Y} click 1")
            ' The first Escape goes to the open list, so the form stays and keeps its typed text.
            Xdotool("key Escape")
            Assert.False(f.IsDisposed)
            Assert.Equal("Gece Zammı", Bul(Of TextEdit)(f, "txtBordroAlanAdi").Text)
            ' With nothing dropped down, the second Escape closes and disposes the form.
            Xdotool("key Escape")
            Assert.True(f.IsDisposed)
        Finally
            f.Close()
        End Try
    End Sub

    ''' <summary>
    ''' One tab's job: type a record and save it, load it back with a double-click, Yeni clears it,
    ''' load it again, change it and save (an update of the same row), then delete it; the grid
    ''' follows the database each time.
    ''' kosul/yeniKosul are WHERE clauses the saved row must meet.
    ''' </summary>
    Private Sub Sekme(sekme As String, grid As String, tablo As String, anahtar As String, alanlar As Object(), kosul As String,
                      degisen As Object(), yeniKosul As String, Optional yuklendi As Action(Of Form, DataRow) = Nothing)
        ' Each call opens its own form and closes it in Finally, whatever assertion fails.
        Dim f = Ac()
        Try
            Sec(f, sekme)
            Gir(f, alanlar)
            ' Both texts came back: the question was answered OK and the save went through.
            Assert.Equal({M.AskSave, M.Saved}, Kaydet(f))
            ' kosul must match exactly one row, so it has to single out the new record among any
            ' rows already in the table.
            Dim t = Sorgu($"SELECT {anahtar} FROM OBREDEX_IK..{tablo} WHERE {kosul}")
            Assert.Equal(1, t.Rows.Count)
            ' id is a filter such as ID=12, valid both in SQL and in DataTable.Select, and it
            ' drives every later lookup.
            Dim id = $"{anahtar}={t.Rows(0)(0)}", g = Bul(Of GridControl)(f, grid)
            ' The returned row is the grid's own, handed to yuklendi for grid-only columns such as
            ' KISISELBORDRODAGOSTER2.
            Dim r = Gosterilen(g, tablo, id)
            CiftTikla(g, Satir(g, id))
            ' The first pair of alanlar must be the name box and its text. It is used to see that
            ' a load filled the box and Yeni cleared it.
            Dim ad = Bul(Of TextEdit)(f, CStr(alanlar(0)))
            Assert.Equal(CStr(alanlar(1)), ad.Text)
            ' yuklendi runs while the record is loaded and before Yeni. Its own double-clicks, as
            ' in BosSatir, load other rows, which Yeni then clears.
            If yuklendi IsNot Nothing Then yuklendi(f, r)
            Tikla(f, "btnYeni")
            Assert.Equal("", ad.Text)
            ' Loading again brings back the key, so the next save updates this row rather than
            ' adding one.
            CiftTikla(g, Satir(g, id))
            Gir(f, degisen)
            Assert.Equal({M.AskSave, M.Saved}, Kaydet(f))
            ' The key together with yeniKosul must match one row: the same record now holds the
            ' changed values.
            Assert.Equal(1, Say(tablo, $"{id} AND {yeniKosul}"))
            ' The grid must have been refreshed with the update, so it is checked against the
            ' database again.
            Gosterilen(g, tablo, id)
            CiftTikla(g, Satir(g, id))
            Assert.Equal({M.AskDelete, M.Deleted}, Diyalog(Sub() Tikla(f, "btnSil")))
            ' The row has to leave both the table and the grid.
            Assert.Equal(0, Say(tablo, id))
            Assert.Equal(-1, Satir(g, id))
        Finally
            f.Close()
        End Try
    End Sub

    Private Shared Function Ac() As Form
        Return FormAc("FrmGenelTanimlar")
    End Function

    Private Shared Sub Sec(f As Form, sekme As String)
        Bul(Of DevExpress.XtraTab.XtraTabControl)(f, "XtraTabControl1").SelectedTabPage = Bul(Of DevExpress.XtraTab.XtraTabPage)(f, sekme)
    End Sub

    ''' <summary>
    ''' Fills editors by name: text is typed into the box, a radio group's number clicks that
    ''' button, any other value (a lookup key, a check) becomes the editor's value.
    ''' </summary>
    Private Shared Sub Gir(f As Form, alanlar As Object())
        ' Values come in name/value pairs, so an odd count fails on alanlar(i + 1).
        For i = 0 To alanlar.Length - 1 Step 2
            Dim e = Bul(Of BaseEdit)(f, CStr(alanlar(i))), v = alanlar(i + 1)
            If TypeOf e Is RadioGroup Then
                ' A radio group's value is an index among its child controls, so 3 checks the
                ' fourth child.
                CType(e.Controls(CInt(v)), RadioButton).Checked = True
            ElseIf TypeOf v Is String Then
                ' A string goes into the editor's first child control, its inner text box, rather
                ' than into EditValue. This is how 01.03.2032 reaches a date box.
                e.Controls(0).Text = CStr(v)
            Else
                ' Any other value, such as an Integer lookup key or True for a check, becomes the
                ' EditValue.
                e.EditValue = v
            End If
        Next
    End Sub

    ''' <summary>Clicks Kaydet, answers OK to all, gives back the messages.</summary>
    Private Shared Function Kaydet(f As Form) As List(Of String)
        Return Diyalog(Sub() Tikla(f, "btnKaydet"))
    End Function

    Private Shared Function Say(tablo As String, kosul As String) As Integer
        ' The condition is pasted into the SQL as it is, so any SQL condition works, 1=1 included.
        Return Sorgu($"SELECT * FROM OBREDEX_IK..{tablo} WHERE {kosul}").Rows.Count
    End Function

    Private Shared Function Ekle(tablo As String, alan As String, ad As String) As Integer
        Yaz($"INSERT INTO OBREDEX_IK..{tablo}({alan}) VALUES (@p0)", ad)
        ' The new key is taken as the highest one: the key column is ALANID for tables keyed by
        ' ALANADI and ID otherwise. So TIK_TANBORDRO gives MAX(ALANID) and TIK_TANCALISMAGRUP
        ' gives MAX(ID).
        Return CInt(Sorgu($"SELECT MAX({If(alan = "ALANADI", "ALANID", "ID")}) FROM OBREDEX_IK..{tablo}").Rows(0)(0))
    End Function

    ''' <summary>The grid row that meets the filter, -1 when none.</summary>
    Private Shared Function Satir(g As GridControl, kosul As String) As Integer
        Dim t = CType(g.DataSource, DataTable)
        ' SingleOrDefault throws when two rows meet the filter, so a filter must name one row. No
        ' match gives Nothing, which IndexOf answers with -1.
        Return t.Rows.IndexOf(t.Select(kosul).SingleOrDefault())
    End Function

    ''' <summary>Double-clicks the row that meets the filter, whose cells but its name are empty: the id box
    ''' takes its key and each named box is emptied, whatever the row loaded before held.</summary>
    Private Shared Sub BosSatir(f As Form, grid As String, kosul As String, anahtar As String, kutu As String, kutular As String())
        ' The filter must match a grid row: its index both picks the row to double-click and reads
        ' that row's key.
        Dim g = Bul(Of GridControl)(f, grid), i = Satir(g, kosul)
        CiftTikla(g, i)
        ' The id box shows the loaded row's key as text.
        Assert.Equal(CStr(CType(g.DataSource, DataTable).Rows(i)(anahtar)), Bul(Of BaseEdit)(f, kutu).Text)
        ' Two sequences of equal length are compared, so every named box is checked for emptiness
        ' at once, for example {"", ""} against two texts.
        Assert.Equal(kutular.Select(Function(k) ""), kutular.Select(Function(k) Bul(Of BaseEdit)(f, k).Text))
    End Sub

    ''' <summary>Asserts the grid shows the row as the database holds it, and gives back the grid's row.</summary>
    Private Shared Function Gosterilen(g As GridControl, tablo As String, id As String) As DataRow
        ' Single fails if the grid lists the key twice or not at all.
        Dim db = Sorgu($"SELECT * FROM OBREDEX_IK..{tablo} WHERE {id}").Rows(0), r = CType(g.DataSource, DataTable).Select(id).Single()
        ' Every database column must exist in the grid's table with an equal value. The grid may
        ' carry extra columns, which the returned row keeps.
        For Each c As DataColumn In db.Table.Columns
            Assert.Equal(db(c.ColumnName), r(c.ColumnName))
        Next
        Return r
    End Function
End Class
