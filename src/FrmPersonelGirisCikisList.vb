' Lists monthly timesheet rows for the selected month and year in a DevExpress grid, with a
' personnel name lookup. The constructor sets up the grid view, fills secPersonel from
' TIK_PERSONEL and restores the saved grid layout. The refresh button calls PuantajListele, which
' binds TIK_PUANTAJ rows to the grid. The row style handler shades weekend dates, and the export
' button hands the same view to an export dialog. Every query uses the one Baglan connection,
' closing it before each Open.
Imports System.Data
Imports System.Data.SqlClient
Imports ObredexCommon.Islemler
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Views
Public Class FrmPersonelGirisCikisList
    ''' <summary>
    ''' Shared by the constructor and PuantajListele; each closes it before reopening, because
    ''' opening an already open SqlConnection throws.
    ''' </summary>
    Public Baglan As New SqlConnection(Command.Connection.ConnectionString)
    Public Msg As New Messages(ApplicationName)
    Sub New()
        InitializeComponent()

        Dim Grid As New Grid(GridPuantaj)
        Grid.ListeAyar(50, False)

        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim PersonelKomut As New SqlCommand
            PersonelKomut.Connection = Baglan
            ' The database name comes from IKName. ADI joins first name and surname with a space
            ' for display, while PERPKNO is the stored value.
            PersonelKomut.CommandText = "select PERPKNO,PERADI + ' ' + PERSOYAD AS ADI from " + IKName + "..TIK_PERSONEL WITH(NOLOCK)"
            Dim PersonelAdapter As New SqlDataAdapter(PersonelKomut)
            Dim Tablo As New DataTable
            PersonelAdapter.Fill(Tablo)

            secPersonel.DataSource = Tablo
            secPersonel.ValueMember = "PERPKNO"
            secPersonel.DisplayMember = "ADI"

            If Baglan.State = ConnectionState.Open Then Baglan.Close()

            ' Layout restore runs only after the lookup loads; an exception in the query skips it.
            Dim SaveRestore As New SaveRestore(LayoutPath, KulKod)
            SaveRestore.EventObject(GridPuantaj, Me.Name)

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnYenile_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYenile.ItemClick
        Try
            ' PuantajListele reports its own errors, so nothing reaches this empty handler.
            PuantajListele()
        Catch ex As Exception
        End Try
    End Sub

    Public Sub PuantajListele()
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim PuantajKomut As New SqlCommand
            PuantajKomut.Connection = Baglan
            ' Rows are filtered by the month and year parts of TARIH and ordered by date. RAPOR
            ' and GUN are also returned cast to bit as RAPOR2 and GUN2.
            PuantajKomut.CommandText = "
DECLARE @AY INT, @YIL INT
            SET @AY = @AyDegeri
            SET @YIL = @YilDegeri
SELECT *,CAST(RAPOR AS bit) RAPOR2,CAST(GUN AS bit) GUN2 FROM " + IKName + "..TIK_PUANTAJ WITH(NOLOCK)   WHERE MONTH(TARIH) = @AY AND YEAR(TARIH) = @YIL ORDER BY TARIH"
            ' Only the month of txtay and the year of txtyil are used. A date of 15 March 2024
            ' gives "03" and "2024", which SQL converts to 3 and 2024 when they are assigned to
            ' the INT variables.
            PuantajKomut.Parameters.AddWithValue("@AyDegeri", CDate(txtay.EditValue).ToString("MM"))
            PuantajKomut.Parameters.AddWithValue("@YilDegeri", CDate(txtyil.EditValue).ToString("yyyy"))
            Dim PuantajAdapter As New SqlDataAdapter(PuantajKomut)
            Dim PuantajTablo As New DataTable
            PuantajAdapter.Fill(PuantajTablo)
            GridControlPuantaj.DataSource = PuantajTablo

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            ' Closes the connection before the error message blocks the thread.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Me.Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridPuantaj_RowCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GridPuantaj.RowCellStyle
        Try
            ' Negative handles are not data rows, so they are skipped.
            If e.RowHandle >= 0 Then
                If e.Column.FieldName = "TARIH" Then
                    If Not e.CellValue Is Nothing Then
                        ' The day name follows the current culture, so the cases match only under
                        ' Turkish formatting. For example, Saturday gives "Cumartesi", which the
                        ' Turkish ToUpper turns into "CUMARTESİ" with a dotted İ.
                        Dim Gun As String = CDate(e.CellValue).ToString("dddd").ToUpper()
                        Select Case Gun
                            Case "PAZAR"
                                e.Appearance.BackColor = DXSkinColors.FillColors.Danger
                                e.Appearance.ForeColor = System.Drawing.Color.White
                            Case "CUMARTESİ"
                                e.Appearance.BackColor = DXSkinColors.FillColors.Danger
                                e.Appearance.ForeColor = System.Drawing.Color.White
                        End Select
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnDisaVer_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDisaVer.ItemClick
        Try
            Dim FrmExport As New ObredexForms.FrmExport(GridPuantaj, "Puantaj Listesi")
            FrmExport.ShowDialog()
            ' ShowDialog does not dispose the form when it closes, so it is disposed here.
            FrmExport.Dispose()
        Catch ex As Exception
            Me.Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnKapat_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKapat.ItemClick
        Try
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

End Class
