' Copies the focused row of four definition grids into their edit controls on double-click, and
' loads the lookup lists that some of those controls resolve IDs against. The two loaders run one
' query each through the form's shared Command and bind the result as a lookup's data source, with
' IDs as values and names as display text. The double-click handlers only assign values, so a
' lookup shows a name only once its list has been bound. Errors are silently ignored while copying
' a row, but shown to the user while loading.
Imports ObredexCommon

Partial Public Class FrmGenelTanimlar
    Inherits DevExpress.XtraEditors.XtraForm

    'MESAJ

    'Bordro Alan Tanımlama
    Private Sub GridControl7_DoubleClick(sender As Object, e As EventArgs) Handles GridControl7.DoubleClick
        ' An empty cell gives an empty box (or an unticked check), so every field takes this row.
        Try
            txtBordroAlanId.Text = GridViewBordro.GetFocusedRowCellValue("ALANID")
            txtBordroAlanAdi.Text = GridViewBordro.GetFocusedRowCellValue("ALANADI") & ""
            txtBordroKisaAdi.Text = GridViewBordro.GetFocusedRowCellValue("KISAADI") & ""
            cmbBordroAlanTuru.Text = GridViewBordro.GetFocusedRowCellValue("ALANTURU") & ""
            ' EditValue takes the raw cell value, so a DBNull passes straight to the editor
            ' instead of being turned into text.
            txtKatsayi.EditValue = GridViewBordro.GetFocusedRowCellValue("KATSAYI")
            cmbAlan.Text = GridViewBordro.GetFocusedRowCellValue("ALAN") & ""
            ' AndAlso reads the cell a second time, converting it to Boolean, only when it is not
            ' DBNull; a DBNull cell gives False and a True cell gives True.
            txtKisisel.Checked = Not IsDBNull(GridViewBordro.GetFocusedRowCellValue("KISISELBORDRODAGOSTER")) AndAlso GridViewBordro.GetFocusedRowCellValue("KISISELBORDRODAGOSTER")
        Catch ex As Exception

        End Try
    End Sub

    'Dönem Tanımlama
    Private Sub GridControl8_DoubleClick(sender As Object, e As EventArgs) Handles GridControl8.DoubleClick
        Try
            txtDonemAdi.Text = GridViewDonem.GetFocusedRowCellValue("ADI") & ""
            ' The stored group ID is resolved against the ID/GRUPADI list bound in
            ' GetirCalismaGrup.
            txtDonemGrubu.EditValue = GridViewDonem.GetFocusedRowCellValue("GRUBU")
            txtDonemBasTar.EditValue = GridViewDonem.GetFocusedRowCellValue("BASTAR")
            txtDonemBitTar.EditValue = GridViewDonem.GetFocusedRowCellValue("BITTAR")
            txtDonemCalismaEksigi.Text = GridViewDonem.GetFocusedRowCellValue("CALISMAEKSIGISAAT") & ""
            txtDonemCalismaEksigiGun.EditValue = GridViewDonem.GetFocusedRowCellValue("CALISMAEKSIGIGUN")
            ' This value and EKLENECEGIALAN are ALANID values, resolved against the field list
            ' bound in GetirBordro.
            txtDonemCikarilacagiAlan.EditValue = GridViewDonem.GetFocusedRowCellValue("CIKARILACAGIALAN")
            txtDonemCalismaFazlaligi.Text = GridViewDonem.GetFocusedRowCellValue("CALISMAFAZLALIGISAAT") & ""
            txtDonemCalismaFazlaligiGun.EditValue = GridViewDonem.GetFocusedRowCellValue("CALISMAFAZLALIGIGUN")
            txtDonemEklenecegiAlan.EditValue = GridViewDonem.GetFocusedRowCellValue("EKLENECEGIALAN")
            txtDonemId.Text = GridViewDonem.GetFocusedRowCellValue("ID")
        Catch ex As Exception

        End Try
    End Sub

    'Kesinti Tanımlama
    Private Sub GridControl9_DoubleClick(sender As Object, e As EventArgs) Handles GridControl9.DoubleClick
        Try
            txtKesintiId.Text = GridViewKesinti.GetFocusedRowCellValue("ID")
            txtKesintiTuru.Text = GridViewKesinti.GetFocusedRowCellValue("TUR") & ""
            ' Same null-guarded Boolean pattern as the payroll field checkbox.
            chkHesaplamaDikkat.Checked = Not IsDBNull(GridViewKesinti.GetFocusedRowCellValue("HESDIKKATEAL")) AndAlso GridViewKesinti.GetFocusedRowCellValue("HESDIKKATEAL")
        Catch ex As Exception

        End Try
    End Sub

    'Tatil Tanımlama
    Private Sub GridControl10_DoubleClick(sender As Object, e As EventArgs) Handles GridControl10.DoubleClick
        Try
            txtTatilAdi.Text = GridViewTatil.GetFocusedRowCellValue("ADI") & ""
            txtTatilKisaAdi.Text = GridViewTatil.GetFocusedRowCellValue("KISAADI") & ""
            txtTatilHakedilenSure.EditValue = GridViewTatil.GetFocusedRowCellValue("HAKEDILENSURE")
            ' Resolved against the same ALANID list that GetirBordro binds for the period lookups.
            txtTatilBordroAlani.EditValue = GridViewTatil.GetFocusedRowCellValue("EKBORDROALANI")
            txtTatilCalismaGun.EditValue = GridViewTatil.GetFocusedRowCellValue("EKLENECEKGUN")
            ' The stored CALHESAPTUR value is used directly as the radio item index, so the order
            ' of the radio group's items must match the stored values. An empty cell selects none.
            radioCalismaHesaplamaTuru.SelectedIndex = If(IsDBNull(GridViewTatil.GetFocusedRowCellValue("CALHESAPTUR")), -1, GridViewTatil.GetFocusedRowCellValue("CALHESAPTUR"))
            txtTatilId.Text = GridViewTatil.GetFocusedRowCellValue("ID")
        Catch ex As Exception

        End Try
    End Sub

    Sub GetirCalismaGrup()
        Try
            ' IKName is concatenated as the database name, and ".." picks its default schema;
            ' WITH(NOLOCK) reads without shared locks, so uncommitted rows can appear. WHERE 1=1
            ' returns every group.
            Command.CommandText = "SELECT ID,GRUPADI FROM " & IKName & "..TIK_TANCALISMAGRUP WITH(NOLOCK) WHERE 1=1"
            Dim DataTable1 As DataTable = Obredex.Data.DataFill.Datatable(Command)
            txtDonemGrubu.Properties.DataSource = DataTable1
            txtDonemGrubu.Properties.ValueMember = "ID"
            txtDonemGrubu.Properties.DisplayMember = "GRUPADI"
        Catch ex As Exception
            ' Unlike the double-click handlers, failures here are reported through Msg.Hata.
            Msg.Hata(ex)
        End Try
    End Sub

    Sub GetirBordro()
        Try
            Command.CommandText = "SELECT ALANID,ALANADI FROM " & IKName & "..TIK_TANBORDRO WITH(NOLOCK) WHERE 1=1"
            Dim DataTable1 As DataTable = Obredex.Data.DataFill.Datatable(Command)
            ' One DataTable is bound to three lookups, so a single query supplies the subtracted
            ' field, the added field and the holiday payroll field.
            txtDonemCikarilacagiAlan.Properties.DataSource = DataTable1
            txtDonemCikarilacagiAlan.Properties.ValueMember = "ALANID"
            txtDonemCikarilacagiAlan.Properties.DisplayMember = "ALANADI"
            txtDonemEklenecegiAlan.Properties.DataSource = DataTable1
            txtDonemEklenecegiAlan.Properties.ValueMember = "ALANID"
            txtDonemEklenecegiAlan.Properties.DisplayMember = "ALANADI"
            txtTatilBordroAlani.Properties.DataSource = DataTable1
            txtTatilBordroAlani.Properties.ValueMember = "ALANID"
            txtTatilBordroAlani.Properties.DisplayMember = "ALANADI"
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

End Class
