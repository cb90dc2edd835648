Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

Public Class FrmPersonelGirisCikisListTests
    ''' <summary>
    ''' Every test opens the same form by this name.
    ''' </summary>
    Private Const Ad As String = "FrmPersonelGirisCikisList"

    Private Shared Sub Puantaj(pkno As String, tarih As Date, rapor As Integer, gun As Integer)
        ' Writes into the fixed OBREDEX_IK database. Yaz binds pkno, tarih, rapor and gun to @p0
        ' to @p3 in that order.
        Yaz("INSERT INTO OBREDEX_IK..TIK_PUANTAJ (PKNO, TARIH, GIRIS, CIKIS, RAPOR, GUN, DURUM) VALUES (@p0, @p1, '08:00', '17:00', @p2, @p3, 'Liste')",
            pkno, tarih, rapor, gun)
    End Sub

    ''' <summary>Types the month and year into the bar's editors and presses Yenile.</summary>
    Private Shared Sub Listele(f As Form, ay As String, yil As String)
        Bul(Of DevExpress.XtraEditors.DateEdit)(f, "txtay").Text = ay
        Bul(Of DevExpress.XtraEditors.DateEdit)(f, "txtyil").Text = yil
        Tikla(f, "btnYenile")
    End Sub

    Private Shared Function Gorunum(f As Form) As GridView
        ' The GridView gives display texts by field name. Liste below gives the DataGridView, for
        ' cells, pixels and widths.
        Return CType(Bul(Of GridControl)(f, "GridControlPuantaj").MainView, GridView)
    End Function

    Private Shared Function Liste(f As Form) As DataGridView
        Return CType(Bul(Of GridControl)(f, "GridControlPuantaj").Controls(0), DataGridView)
    End Function

    <Fact>
    Public Sub Yenile_lists_the_months_rows_by_date_with_Rapor_and_Gun_as_check_boxes()
        ' Three rows in March 2032 are inserted out of date order. The April 2032 and March 2033
        ' rows must not show up in March 2032.
        Puantaj("1003", #3/7/2032#, 0, 1)
        Puantaj("1001", #3/1/2032#, 1, 0)
        Puantaj("1002", #3/6/2032#, 0, 1)
        Puantaj("1001", #4/1/2032#, 1, 1)
        Puantaj("1002", #3/2/2033#, 1, 1)
        Dim f = FormAc(Ad)
        Try
            ' Empty editors give month 01 of year 0001: no rows, and no error.
            Assert.Empty(Diyalog(Sub() Tikla(f, "btnYenile")))
            Assert.Equal(0, Gorunum(f).DataRowCount)
            Listele(f, "03", "2032")
            Dim v = Gorunum(f)
            ' The rows come sorted by date. A 1 shows as Checked, so 1001, with rapor 1 and gun 0,
            ' reads Checked then Unchecked.
            Assert.Equal({"1.03.2032 | Ahmet Yılmaz | Checked | Unchecked",
                          "6.03.2032 | Ayşe Demir | Unchecked | Checked",
                          "7.03.2032 | Mehmet Kaya | Unchecked | Checked"},
                Enumerable.Range(0, v.DataRowCount).Select(Function(i) String.Join(" | ", {"TARIH", "PKNO", "RAPOR2", "GUN2"}.Select(
                    Function(alan) v.GetRowCellDisplayText(i, v.Columns.First(Function(c) c.FieldName = alan))))))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Only_Saturday_and_Sunday_dates_are_painted_Danger()
        ' 7 to 10 May 2032, one row for each day.
        For Each gun In {7, 8, 9, 10}
            Puantaj("1002", New Date(2032, 5, gun), 0, 1)
        Next
        Dim f = FormAc(Ad)
        Try
            Listele(f, "05", "2032")
            Dim l = Liste(f)
            Dim resim As New Bitmap(l.Width, l.Height)
            l.DrawToBitmap(resim, New Rectangle(Point.Empty, l.Size))
            Dim kirmizi = Function(kolon As String, satir As Integer)
                              Dim r = l.GetCellDisplayRectangle(l.Columns(kolon).Index, satir, False)
                              ' The pixel is sampled near the cell's right edge at half its
                              ' height, and compared with the skin's Danger colour.
                              Return resim.GetPixel(r.Right - 4, r.Y + r.Height \ 2).ToArgb() = DevExpress.LookAndFeel.DXSkinColors.FillColors.Danger.ToArgb()
                          End Function
            ' Friday, Saturday, Sunday, Monday; on Saturday only the date.
            Assert.Equal({False, True, True, False}, Enumerable.Range(0, 4).Select(Function(i) kirmizi("GridColumn85", i)))
            ' GridColumn1 on the Saturday row keeps its normal colour.
            Assert.False(kirmizi("GridColumn1", 1))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Disa_Ver_writes_the_visible_columns_and_rows_to_an_xlsx()
        Puantaj("1003", #9/2/2032#, 1, 0)
        Puantaj("1001", #9/1/2032#, 0, 1)
        Dim dosya = IO.Path.Combine(Klasor, "liste.xlsx")
        Dim f = FormAc(Ad)
        Try
            Listele(f, "09", "2032")
            ' DisaVer fills in the export dialog and reads the written file back as rows keyed by
            ' header.
            Dim satirlar = DisaVer(f, "btnDisaVer", dosya)
            ' Fourteen columns in grid order. The Personel column carries the name instead of the
            ' number.
            Assert.Equal({"Personel", "Tarih", "Giriş Saati", "Çıkış Saati", "Çalışma Süresi", "Fazla Mesai", "Pazar Mesai", "Resmi Tatil",
                          "Yıllık İzin", "Mazeret", "Rapor", "Devamsızlık", "Durum", "Gün"}, satirlar(0).Keys)
            ' The rows come in date order, even though 1003 was inserted first.
            Assert.Equal({"Ahmet Yılmaz | 1.09.2032 | 08:00 | Unchecked | Checked", "Mehmet Kaya | 2.09.2032 | 08:00 | Checked | Unchecked"},
                satirlar.Select(Function(s) String.Join(" | ", {"Personel", "Tarih", "Giriş Saati", "Rapor", "Gün"}.Select(Function(k) s(k)))))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub A_changed_column_width_comes_back_when_the_list_is_opened_again()
        Dim f = FormAc(Ad)
        Try
            ' When the form closes it keeps this width in the layout folder, which Ortam sets
            ' under Klasor; the next opening reads it back.
            Liste(f).Columns("colDurum").Width = 234
        Finally
            f.Close()
        End Try
        f = FormAc(Ad)
        Try
            Assert.Equal(234, Liste(f).Columns("colDurum").Width)
        Finally
            f.Close()
        End Try
    End Sub
End Class
