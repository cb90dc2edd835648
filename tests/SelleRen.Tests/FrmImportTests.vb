Imports DevExpress.XtraGrid
Imports MiniExcelLibs

''' <summary>
''' FrmImport: an .xlsx (sheet Sayfa1) picked through the form's own dialog fills the grid; Kaydet
''' writes its rows into TIK_PUANTAJ. Each test has its own month of 2031.
''' </summary>
Public Class FrmImportTests
    ''' <summary>
    ''' Header row of the sheet. Aktar lays each row's values under these headers by position, so a
    ''' value's place in a row decides its column: the fifteenth value is Gün, the sixteenth
    ''' Column18, the seventeenth Geç Ceza.
    ''' </summary>
    Private Shared ReadOnly Basliklar As String() = {"PKNO", "TARIH", "GIRIS", "CIKIS", "NÇ", "FAZLA", "PAZAR", "RESMİ", "YILLIK", "EKSIKSAAT", "MAZERET", "RAPOR", "DEVAMSIZ", "Durum", "Gün", "Column18", "Geç Ceza"}

    ''' <summary>Makes the .xlsx (a value a row, in Basliklar order) and imports it through İçeri Aktar.</summary>
    Private Shared Function Aktar(ParamArray satirlar As Object()()) As Form
        IO.Directory.CreateDirectory(Klasor)
        ' A fresh GUID name per call keeps each import's file apart from the files of every other
        ' test run in the same folder.
        Dim dosya = IO.Path.Combine(Klasor, Guid.NewGuid().ToString("N") & ".xlsx")
        ' Each row becomes a dictionary over all 17 headers, with Nothing past the row's end, so
        ' every row has every column. A 5-value row, for example, fills PKNO to NÇ and leaves
        ' FAZLA to Geç Ceza empty.
        Dim sayfa = satirlar.Select(Function(s) Enumerable.Range(0, Basliklar.Length).ToDictionary(Function(i) Basliklar(i), Function(i) If(i < s.Length, s(i), Nothing))).ToList()
        MiniExcel.SaveAs(dosya, New Dictionary(Of String, Object) From {{"Sayfa1", sayfa}})
        Dim form = FormAc("FrmImport")
        ' The first button opens the form's file dialog, and DosyaSec answers it by typing the
        ' path and pressing Open.
        Diyalog(Sub() Tikla(form, "BarButtonItem1"), DosyaSec(dosya))
        Return form
    End Function

    Private Shared Function Kaydet(form As Form) As List(Of String)
        ' Saving shows two boxes, a confirmation and then the outcome, and both get OK. The
        ' returned texts let a test see whether the outcome was success or an error.
        Return Diyalog(Sub() Tikla(form, "BarButtonItem2"), Cevap(DialogResult.OK), Cevap(DialogResult.OK))
    End Function

    Private Shared Function Ay(no As Integer) As DataTable
        ' The month number is put straight into the SQL. Ordering by TARIH makes row indexes
        ' follow the sheet's dates.
        Return Sorgu("SELECT * FROM TIK_PUANTAJ WHERE YEAR(TARIH) = 2031 AND MONTH(TARIH) = " & no & " ORDER BY TARIH")
    End Function

    <Fact>
    Public Sub Iceri_Aktar_shows_names_and_weekends_and_Kaydet_writes_every_row()
        ' 3 January 2031 is a Friday.
        Dim form = Aktar({"1001", #1/3/2031#, "08:00", "17:00", "08:00", "01:00", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, "1", "00:10", "00:20"},
                         {"1002", #1/4/2031#, "09:00", "13:00", "04:00"},
                         {"1003", #1/5/2031#, "10:00", "14:00", "04:00"},
                         {"1001", #1/6/2031#, "08:30", "18:00", "09:30"})
        Try
            ' Only these three buttons are visible, in this order; BarButtonItem5 is the one that
            ' later hides the form.
            Assert.Equal({"BarButtonItem1", "BarButtonItem2", "BarButtonItem5"},
                         Tumu(form).OfType(Of ToolStrip).SelectMany(Function(s) s.Items.OfType(Of ToolStripButton)).Where(Function(i) i.Visible).Select(Function(i) i.Name))
            ' The GridControl's first child is a DataGridView, which these tests read for cells
            ' and pixels.
            Dim g = CType(Bul(Of GridControl)(form, "GridControl1").Controls(0), DataGridView)
            Assert.Equal(4, g.Rows.Count)
            ' The PKNO cell shows the number together with the person's name. 1001 is listed on
            ' both of its days.
            Assert.Equal({"1001 Ahmet Yılmaz", "1002 Ayşe Demir", "1003 Mehmet Kaya", "1001 Ahmet Yılmaz"},
                         g.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("colPkNo").FormattedValue)))
            ' On row 0 the sixteenth and seventeenth sheet values, "00:10" and "00:20", land in
            ' these two columns.
            Assert.Equal({"00:10", "00:20"}, {g.Rows(0).Cells("GridColumn16").Value, g.Rows(0).Cells("GridColumn22").Value})
            ' What the grid shows in the date cells: Saturday and Sunday red, Monday not (row 0 is the focused one).
            Dim tarih = g.Columns("colTarih").Index
            ' Rows 1 and 2 hold 4 and 5 January (Saturday, Sunday) and row 3 holds 6 January
            ' (Monday). Row 0 is left out because the focused row has its own colouring.
            Using resim As New Bitmap(g.Width, g.Height)
                g.DrawToBitmap(resim, New Rectangle(Point.Empty, g.Size))
                Dim renk = Function(satir As Integer)
                               Dim h = g.GetCellDisplayRectangle(tarih, satir, False)
                               Return resim.GetPixel(h.Left + 2, h.Bottom - 3).ToArgb()
                           End Function
                Dim kirmizi = DevExpress.LookAndFeel.DXSkinColors.FillColors.Danger.ToArgb()
                Assert.Equal({kirmizi, kirmizi}, {renk(1), renk(2)})
                Assert.NotEqual(kirmizi, renk(3))
            End Using

            ' ILKTAR is expected between one minute before saving and now.
            Dim once = Now.AddMinutes(-1)
            Assert.Equal({"Kaydetmek istediğinize emin misiniz?", "Kayıt kaydedildi."}, Kaydet(form))
            Dim t = Ay(1)
            Assert.Equal({"1001", "1002", "1003", "1001"}, t.Rows.Cast(Of DataRow).Select(Function(r) CStr(r!PKNO)))
            Dim ilk = t.Rows(0)
            Assert.Equal(#1/3/2031#, ilk!TARIH)
            ' Here NÇ "08:00" is saved as CALISMASURESI and FAZLA "01:00" as FAZLAMESAI.
            Assert.Equal({"1", "08:00", "17:00", "08:00", "01:00", "ADMIN", "ADMIN"},
                         {ilk!DEPART, ilk!GIRIS, ilk!CIKIS, ilk!CALISMASURESI, ilk!FAZLAMESAI, ilk!ILKKULKOD, ilk!SONKULKOD})
            Assert.InRange(CDate(ilk!ILKTAR), once, Now)
            ' A new row gets the same time as its first and last change time.
            Assert.Equal(ilk!ILKTAR, ilk!SONTAR)
            Assert.Equal("09:30", t.Rows(3)!CALISMASURESI)

            ' BarButtonItem5 hides the form.
            Tikla(form, "BarButtonItem5")
            Assert.False(form.Visible)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Kaydet_pads_four_character_times_saves_an_empty_Gun_as_1_and_RAPOR_as_a_flag()
        ' Rows are traced by header. In row 0, times like "7:05" have four characters, and RAPOR,
        ' Durum and Gün are empty. In row 1, RAPOR holds "08:00", Durum holds "Raporlu" and Gün
        ' holds "2".
        Dim form = Aktar({"1001", #2/3/2031#, "7:05", "16:40", "9:35", "1:05", "3:00", "4:00", "5:00", "2:00", "0:30", Nothing, "0:15", Nothing, Nothing},
                         {"1002", #2/4/2031#, "10:00", "18:00", "08:00", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, "08:00", Nothing, "Raporlu", "2"})
        Try
            Kaydet(form)
            Dim t = Ay(2)
            Dim ilk = t.Rows(0), ikinci = t.Rows(1)
            ' A four-character time gets a leading zero, so "7:05" is saved as "07:05", while
            ' "16:40" stays as it is.
            Assert.Equal({"07:05", "16:40", "09:35", "01:05", "03:00", "04:00", "05:00", "02:00", "00:30", "00:15"},
                         {ilk!GIRIS, ilk!CIKIS, ilk!CALISMASURESI, ilk!FAZLAMESAI, ilk!PAZARMESAI, ilk!RESMITATIL, ilk!YILLIKIZIN, ilk!EKSIKSAAT, ilk!MAZERET, ilk!DEVAMSIZLIK})
            ' An empty Gün is saved as 1, and an empty RAPOR is saved as 0.
            Assert.Equal({1, 0}, {ilk!GUN, ilk!RAPOR})
            Assert.Equal({"10:00", "18:00", "08:00", ""}, {ikinci!GIRIS, ikinci!CIKIS, ikinci!CALISMASURESI, ikinci!FAZLAMESAI})
            ' Any RAPOR text is saved as the flag 1, and a given Gün is kept, here 2.
            Assert.Equal({2, 1}, {ikinci!GUN, ikinci!RAPOR})
            Assert.Equal("Raporlu", ikinci!DURUM)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub A_row_with_an_unreadable_date_rolls_the_whole_import_back_and_shows_the_error()
        ' There is no 31 February, so the third row's date cannot be read.
        Dim form = Aktar({"1001", #3/3/2031#, "08:00"}, {"1002", #3/4/2031#, "08:00"}, {"1003", "31.02.2031", "08:00"})
        Try
            Dim mesajlar = Kaydet(form)
            ' The two messages are the confirmation and then the error, which names the date.
            Assert.Equal(2, mesajlar.Count)
            Assert.Contains("Date", mesajlar(1))
            ' The two readable rows were not kept either, so the month stays empty.
            Assert.Equal(0, Ay(3).Rows.Count)
        Finally
            form.Close()
        End Try
    End Sub
End Class
