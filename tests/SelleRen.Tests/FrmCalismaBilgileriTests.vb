Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid

Public Class FrmCalismaBilgileriTests
    ''' <summary>
    ''' These are the exact texts of the save question and its confirmation. A save answered OK
    ''' yields both, in this order, in the list Bas returns.
    ''' </summary>
    Const Sor = "Kaydetmek istediğinize emin misiniz?", Kaydedildi = "Kayıt kaydedildi."
    ''' <summary>
    ''' The same pair for deleting. When the question is cancelled, only the first text of the pair
    ''' appears.
    ''' </summary>
    Const SilSor = "Silmek istediğinize emin misiniz?", Silindi = "Kayıt silindi."

    ''' <summary>Types each value into the editor named before it.</summary>
    Private Shared Sub Doldur(form As Form, ParamArray adDeger As String())
        ' Arguments come in name/value pairs, so i steps by 2: Doldur(form, "txtGrupAdi", "X",
        ' "txtGunlukCalismaSaati", "8:00") sets two editors. An odd count fails on adDeger(i + 1).
        ' The text is assigned, so it replaces whatever the box held.
        For i = 0 To adDeger.Length - 1 Step 2
            Bul(Of TextEdit)(form, adDeger(i)).Text = adDeger(i + 1)
        Next
    End Sub

    ''' <summary>Clicks the bar button, answers OK (or the steps given); the message texts met.</summary>
    Private Shared Function Bas(form As Form, dugme As String, ParamArray adimlar As Action(Of Form)()) As List(Of String)
        ' An empty list means the click raised no message at all, which is how the tests show
        ' Kapat closed without asking.
        Return Diyalog(Sub() Tikla(form, dugme), adimlar)
    End Function

    Private Shared Sub Sekme(form As Form, i As Integer)
        ' Index 0 holds the work group editors and index 1 the shift editors, as the tests fill
        ' them after choosing each tab.
        Bul(Of TabControl)(form, "XtraTabControl1").SelectedIndex = i
    End Sub

    ''' <summary>Index of the grid row whose field has this value, -1 when none.</summary>
    Private Shared Function Satir(form As Form, grid As String, alan As String, deger As String) As Integer
        ' The grid is bound to a DataTable, so the search runs on the rows the form holds, not on
        ' the database.
        Dim t As DataTable = Bul(Of GridControl)(form, grid).DataSource
        ' DataTable.Select takes a filter such as GRUPADI='Gündüz Çalışanları'. With no match,
        ' FirstOrDefault gives Nothing and IndexOf returns -1, which is how the delete tests prove
        ' a row left the grid.
        Return t.Rows.IndexOf(t.Select(alan & "='" & deger & "'").FirstOrDefault())
    End Function

    Private Shared Sub CiftTikla(form As Form, grid As String, alan As String, deger As String)
        ' The row index is found first, so the double-click lands on the row holding the value,
        ' and the form then shows that record in its editors.
        Ortam.CiftTikla(Bul(Of GridControl)(form, grid), Satir(form, grid, alan, deger))
    End Sub

    ''' <summary>The rows the query reads, values joined by "|", rows by ";".</summary>
    Private Shared Function Kayit(sql As String) As String
        ' Each row's ItemArray is joined in column order, so a group row reads like 5|Gündüz
        ' Çalışanları|180:00|8:00. No rows give the empty string, which the tests expect after a
        ' delete.
        Return String.Join(";", Sorgu(sql).Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)))
    End Function

    ''' <summary>Every row of both tables, to see that nothing was written.</summary>
    Private Shared Function Hepsi() As String
        ' The slash keeps the two tables apart. Taking this string before and after an action and
        ' comparing the two shows that no row in either table changed.
        Return Kayit("SELECT * FROM TIK_TANCALISMAGRUP") & "/" & Kayit("SELECT * FROM TIK_TANVARDIYA")
    End Function

    <Fact>
    Public Sub Work_group_is_saved_updated_after_double_click_and_deleted()
        ' Each test opens its own form and closes it in Finally, so a failed assertion does not
        ' leave the form open for the next test.
        Dim form = FormAc("FrmCalismaBilgileri")
        Try
            Doldur(form, "txtGrupAdi", "Gündüz Çalışanları", "txtDonemlikCalismaSaati", "180:00", "txtGunlukCalismaSaati", "8:00")
            ' Both texts in the list mean the question was answered OK and the save went through.
            Assert.Equal({Sor, Kaydedildi}, Bas(form, "btnKaydet"))
            ' The new key is read from the id box the form filled after saving, and the database
            ' row is then looked up by that key.
            Dim id = Bul(Of TextEdit)(form, "txtGrupId").Text
            Dim Sql = "SELECT * FROM TIK_TANCALISMAGRUP WHERE ID=" & id
            ' As the joined row shows, the columns run key, group name, period hours, daily hours.
            Assert.Equal(id & "|Gündüz Çalışanları|180:00|8:00", Kayit(Sql))
            Assert.True(Satir(form, "GridControl1", "GRUPADI", "Gündüz Çalışanları") >= 0)

            Tikla(form, "btnYeni")
            ' Yeni puts "0" back in the id box, the value a fresh form starts with.
            Assert.Equal("0", Bul(Of TextEdit)(form, "txtGrupId").Text)
            CiftTikla(form, "GridControl1", "GRUPADI", "Gündüz Çalışanları")
            ' The double-click brings the saved key back, so the next save updates that row. The
            ' later query by the same id finding the new values proves it was not a second insert.
            Assert.Equal(id, Bul(Of TextEdit)(form, "txtGrupId").Text)
            Assert.Equal("8:00", Bul(Of TextEdit)(form, "txtGunlukCalismaSaati").Text)
            Doldur(form, "txtGrupAdi", "Gündüz Çalışanları 2", "txtGunlukCalismaSaati", "7:30")
            Assert.Equal({Sor, Kaydedildi}, Bas(form, "btnKaydet"))
            ' The period hours stay 180:00 because only the name and daily hours were retyped.
            Assert.Equal(id & "|Gündüz Çalışanları 2|180:00|7:30", Kayit(Sql))
            Assert.True(Satir(form, "GridControl1", "GRUPADI", "Gündüz Çalışanları 2") >= 0)

            Assert.Equal({SilSor, Silindi}, Bas(form, "btnSil"))
            ' An empty string is what Kayit gives for no rows, so the row is gone from the table.
            Assert.Equal("", Kayit(Sql))
            Assert.Equal(-1, Satir(form, "GridControl1", "GRUPADI", "Gündüz Çalışanları 2"))
            ' Nothing pending: Kapat closes without asking.
            Assert.Empty(Bas(form, "btnKapat"))
            ' IsDisposed, not just hidden, shows Kapat closed the form outright.
            Assert.True(form.IsDisposed)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Shift_is_saved_with_a_reloaded_group_updated_after_double_click_and_deleted()
        Dim form = FormAc("FrmCalismaBilgileri")
        Try
            ' A group saved after the form opened shows in the lookup only after its reload button.
            Yaz("INSERT INTO TIK_TANCALISMAGRUP (GRUPADI, DONEMCALISMASAAT, GUNLUKCALISMASAAT) VALUES (@p0, '160:00', '8:00')", "Gece Ekibi")
            ' Kayit of one column and one row gives just the key as text, for example "7", which
            ' CInt turns into the lookup's value.
            Dim grup = Kayit("SELECT ID FROM TIK_TANCALISMAGRUP WHERE GRUPADI='Gece Ekibi'")
            Sekme(form, 1)
            Dim arama = Bul(Of LookUpEdit)(form, "txtVardiyaGrupAdi")
            ' The lookup's list was filled when the form opened, so a key written afterwards shows
            ' no text yet.
            arama.EditValue = CInt(grup)
            Assert.Equal("", arama.Text)
            ' The first Button among the lookup's child controls is the reload button. After the
            ' click, the same key shows the new group's name.
            arama.Controls.OfType(Of Button)().First().PerformClick()
            Assert.Equal("Gece Ekibi", arama.Text)

            ' Day turn and exit are both 06:00 and entry is 22:00, a shift running past midnight.
            ' The expected row shows these are stored as typed.
            Doldur(form, "txtCalismaGrupAdi", "Gece Vardiyası", "txtGunDonumu", "06:00", "txtGirisSaati", "22:00", "txtCikisSaati", "06:00", "txtVardiyaKodu", "GÇ1")
            Assert.Equal({Sor, Kaydedildi}, Bas(form, "btnKaydet"))
            ' The shift's key lands in txtCalismaGrupId, a separate box from the group's
            ' txtGrupId.
            Dim id = Bul(Of TextEdit)(form, "txtCalismaGrupId").Text
            ' The N prefix keeps the non-ASCII letter of the name intact as a Unicode literal.
            Const Sql = "SELECT * FROM TIK_TANVARDIYA WHERE ADI=N'Gece Vardiyası'"
            ' The shift row reads key, group key, code, name, day turn, entry, exit.
            Assert.Equal(id & "|" & grup & "|GÇ1|Gece Vardiyası|06:00|22:00|06:00", Kayit(Sql))
            Assert.True(Satir(form, "GridControl2", "KODU", "GÇ1") >= 0)

            Tikla(form, "btnYeni")
            ' Yeni also empties the group lookup, not only the text boxes.
            Assert.Equal("", arama.Text)
            CiftTikla(form, "GridControl2", "KODU", "GÇ1")
            ' Loading the shift sets the lookup back to its group, shown by name.
            Assert.Equal("Gece Ekibi", arama.Text)
            Assert.Equal(id, Bul(Of TextEdit)(form, "txtCalismaGrupId").Text)
            ' Only the code and the entry time change. The query still finds the row because it
            ' searches by the unchanged name.
            Doldur(form, "txtVardiyaKodu", "GÇ2", "txtGirisSaati", "23:00")
            Assert.Equal({Sor, Kaydedildi}, Bas(form, "btnKaydet"))
            Assert.Equal(id & "|" & grup & "|GÇ2|Gece Vardiyası|06:00|23:00|06:00", Kayit(Sql))
            Assert.True(Satir(form, "GridControl2", "KODU", "GÇ2") >= 0)

            Assert.Equal({SilSor, Silindi}, Bas(form, "btnSil"))
            Assert.Equal("", Kayit(Sql))
            Assert.Equal(-1, Satir(form, "GridControl2", "KODU", "GÇ2"))
        Finally
            form.Close()
        End Try
    End Sub

    ''' <summary>Kaydet names each empty field in turn, on both tabs.</summary>
    <Fact>
    Public Sub Save_names_the_first_empty_field_and_neither_asks_nor_writes()
        Dim form = FormAc("FrmCalismaBilgileri")
        Try
            Dim once = Hepsi()
            ' Entries are box|label pairs in the order Kaydet checks them. The lone "1" has no
            ' label; it stands for switching to the shift tab before those fields are reached.
            For Each adim In {"txtGrupAdi|Grup Adı", "txtDonemlikCalismaSaati|Dönemlik Çalışma Saati", "txtGunlukCalismaSaati|Günlük Çalışma Saati", "1",
                              "txtCalismaGrupAdi|Çalışma Grup Adı", "txtGunDonumu|Gün Dönümü", "txtGirisSaati|Giriş Saati",
                              "txtCikisSaati|Çıkış Saati", "txtVardiyaKodu|Vardiya Kodu"}.Select(Function(s) s.Split("|"c))
                ' A one-part entry only moves to tab 1. Continue For skips the click and the fill
                ' for it.
                If adim.Length = 1 Then Sekme(form, 1) : Continue For
                ' Each click gets a single warning naming the first empty box, for example "Lütfen
                ' Grup Adı Giriniz ...", and no save question. So the next box is named only after
                ' this one is filled.
                Assert.Equal({"Lütfen " & adim(1) & " Giriniz ..."}, Bas(form, "btnKaydet"))
                ' Any non-empty text clears the emptiness check, so every box gets "08:00", the
                ' name boxes too.
                Doldur(form, adim(0), "08:00")
            Next
            ' Every box filled but no group chosen in the lookup.
            Assert.Equal({"Lütfen Grup Adı Seçiniz ..."}, Bas(form, "btnKaydet"))
            ' None of the refused clicks wrote a row: both tables read as before the loop.
            Assert.Equal(once, Hepsi())
        Finally
            form.Close()
        End Try
    End Sub

    ''' <summary>Cancel at Kaydet's and Sil's question writes nothing; at Kapat's (asked only while
    ''' Bekle is set) it keeps the form open.</summary>
    <Fact>
    Public Sub Cancel_at_the_question_writes_nothing_and_keeps_the_form_open()
        ' The row is written before the form opens, so GridControl1 already lists it for the
        ' double-click.
        Yaz("INSERT INTO TIK_TANCALISMAGRUP (GRUPADI, DONEMCALISMASAAT, GUNLUKCALISMASAAT) VALUES (@p0, '150:00', '7:00')", "İptal Grubu")
        Dim form = FormAc("FrmCalismaBilgileri")
        Try
            Dim once = Hepsi()
            CiftTikla(form, "GridControl1", "GRUPADI", "İptal Grubu")
            Doldur(form, "txtGunlukCalismaSaati", "9:00")
            ' Answering Cancel leaves only the question in the list; the confirmation never comes.
            Assert.Equal({Sor}, Bas(form, "btnKaydet", Cevap(DialogResult.Cancel)))
            Assert.Equal({SilSor}, Bas(form, "btnSil", Cevap(DialogResult.Cancel)))
            Sekme(form, 1)
            Doldur(form, "txtCalismaGrupAdi", "İptal", "txtGunDonumu", "06:00", "txtGirisSaati", "08:00", "txtCikisSaati", "16:00", "txtVardiyaKodu", "İP")
            ' Setting the lookup's key directly chooses the group, so the shift save passes every
            ' check and reaches its question.
            Bul(Of LookUpEdit)(form, "txtVardiyaGrupAdi").EditValue = CInt(Kayit("SELECT ID FROM TIK_TANCALISMAGRUP WHERE GRUPADI=N'İptal Grubu'"))
            Assert.Equal({Sor}, Bas(form, "btnKaydet", Cevap(DialogResult.Cancel)))
            ' Three cancelled questions left both tables unchanged.
            Assert.Equal(once, Hepsi())

            ' Bekle is reached late-bound through Object, so the test sets it without naming the
            ' form's class.
            Dim f As Object = form
            f.Bekle = True
            Const Kapat = "Kaydedilmemiş değişiklikler var. Kapatmak istediğinize emin misiniz?"
            ' With Bekle set, Kapat asks first, and Cancel leaves the form shown.
            Assert.Equal({Kapat}, Bas(form, "btnKapat", Cevap(DialogResult.Cancel)))
            Assert.True(form.Visible)
            ' The same question answered OK closes and disposes the form.
            Assert.Equal({Kapat}, Bas(form, "btnKapat"))
            Assert.True(form.IsDisposed)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Delete_with_id_0_says_there_is_nothing_to_delete()
        Dim form = FormAc("FrmCalismaBilgileri")
        Try
            Dim once = Hepsi()
            ' A fresh form has no record loaded on either tab, so Sil warns once on each and asks
            ' nothing.
            For Each i In {0, 1}
                Sekme(form, i)
                Assert.Equal({"Silinecek Kayıt Bulunamadı ..."}, Bas(form, "btnSil"))
            Next
            ' The refused deletes changed no row in either table.
            Assert.Equal(once, Hepsi())
        Finally
            form.Close()
        End Try
    End Sub
End Class
