' Loads ten lookup tables from the database named in Islemler.IKName into ten grids on the form,
' and clears each tab's entry fields so a new record can be typed. Every Liste method reopens the
' shared connection Baglan, reads all rows of one table into a fresh DataTable, binds it to its
' grid and closes the connection, passing any error to Msg.Hata. Every Yeni method resets its
' tab's inputs, with the id field set to "0", and then calls its Liste method so the grid is
' reloaded. btnYeni picks one Yeni method by the selected tab page, while Yeni resets all ten in a
' fixed order.
Imports DevExpress.DataAccess.Sql
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports ObredexCommon

Partial Public Class FrmGenelTanimlar
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub ListeDepartman()
        Try
            ' Closing first means Open always runs on a closed connection: Baglan is shared by
            ' every method here, and opening an already open SqlConnection throws.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim Komut As New SqlCommand
            Komut.Connection = Baglan
            ' The table name is built as database..table, so SQL Server uses that database's
            ' default schema; "WHERE 1=1" filters nothing, so every row comes back.
            Komut.CommandText = "SELECT * FROM " + Islemler.IKName + "..TIK_TANDEPARTMAN WHERE 1=1"
            Dim Adaptor As New SqlDataAdapter(Komut)
            Dim Kayit As New DataTable
            Adaptor.Fill(Kayit)

            ' Each call binds a new DataTable, so the grid shows a snapshot and only reflects
            ' later changes after another Liste call.
            GridControl1.DataSource = Kayit
            ' The connection is closed only on success; if Fill throws, it stays open until the
            ' next Liste call closes it at its start.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            ' On failure the grid keeps whatever source it had before, and the error does not
            ' reach the caller.
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Same steps as ListeDepartman, for TIK_TANALTDEPARTMAN bound to GridControl2.
    ''' </summary>
    Public Sub ListeAltDepartman()
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim Komut As New SqlCommand
            Komut.Connection = Baglan
            Komut.CommandText = "SELECT * FROM " + Islemler.IKName + "..TIK_TANALTDEPARTMAN WHERE 1=1"
            Dim Adaptor As New SqlDataAdapter(Komut)
            Dim Kayit As New DataTable
            Adaptor.Fill(Kayit)

            GridControl2.DataSource = Kayit
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Same steps as ListeDepartman, for TIK_TANGOREV bound to GridControl3.
    ''' </summary>
    Public Sub ListeGorev()
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim Komut As New SqlCommand
            Komut.Connection = Baglan
            Komut.CommandText = "SELECT * FROM " + Islemler.IKName + "..TIK_TANGOREV WHERE 1=1"
            Dim Adaptor As New SqlDataAdapter(Komut)
            Dim Kayit As New DataTable
            Adaptor.Fill(Kayit)

            GridControl3.DataSource = Kayit
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Public Sub ListeServis()
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim Komut As New SqlCommand
            Komut.Connection = Baglan
            Komut.CommandText = "SELECT * FROM " + Islemler.IKName + "..TIK_TANSERVISLER WHERE 1=1"
            Dim Adaptor As New SqlDataAdapter(Komut)
            Dim Kayit As New DataTable
            Adaptor.Fill(Kayit)

            GridControl4.DataSource = Kayit
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Public Sub ListeDurum()
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim Komut As New SqlCommand
            Komut.Connection = Baglan
            Komut.CommandText = "SELECT * FROM " + Islemler.IKName + "..TIK_TANDURUM WHERE 1=1"
            Dim Adaptor As New SqlDataAdapter(Komut)
            Dim Kayit As New DataTable
            Adaptor.Fill(Kayit)

            GridControl5.DataSource = Kayit
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Public Sub ListeFirma()
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim Komut As New SqlCommand
            Komut.Connection = Baglan
            Komut.CommandText = "SELECT * FROM " + Islemler.IKName + "..TIK_TANSIRKET WHERE 1=1"
            Dim Adaptor As New SqlDataAdapter(Komut)
            Dim Kayit As New DataTable
            Adaptor.Fill(Kayit)

            GridControl6.DataSource = Kayit
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Public Sub ListeBordro()
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim Komut As New SqlCommand
            Komut.Connection = Baglan
            ' The extra KISISELBORDRODAGOSTER2 column comes first and arrives as Boolean because
            ' SQL Server maps BIT that way. Any nonzero value casts to 1, so a stored 2 shows as
            ' True, NULL stays NULL, and the original column is still returned by the *.
            Komut.CommandText = "SELECT CAST(KISISELBORDRODAGOSTER AS BIT) AS KISISELBORDRODAGOSTER2,* FROM " + Islemler.IKName + "..TIK_TANBORDRO WHERE 1=1"
            Dim Adaptor As New SqlDataAdapter(Komut)
            Dim Kayit As New DataTable
            Adaptor.Fill(Kayit)

            GridControl7.DataSource = Kayit
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Public Sub ListeDonem()
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim Komut As New SqlCommand
            Komut.Connection = Baglan
            Komut.CommandText = "SELECT * FROM " + Islemler.IKName + "..TIK_TANDONEM WHERE 1=1"
            Dim Adaptor As New SqlDataAdapter(Komut)
            Dim Kayit As New DataTable
            Adaptor.Fill(Kayit)

            GridControl8.DataSource = Kayit
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Public Sub ListeKesinti()
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim Komut As New SqlCommand
            Komut.Connection = Baglan
            ' As in ListeBordro, HESDIKKATEAL2 is a Boolean copy of HESDIKKATEAL placed before the
            ' original columns; nonzero values become True.
            Komut.CommandText = "SELECT CAST(HESDIKKATEAL AS BIT) AS HESDIKKATEAL2,* FROM " + Islemler.IKName + "..TIK_TANKESINTIKAZANC WHERE 1=1"
            Dim Adaptor As New SqlDataAdapter(Komut)
            Dim Kayit As New DataTable
            Adaptor.Fill(Kayit)

            GridControl9.DataSource = Kayit
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Public Sub ListeTatil()
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim Komut As New SqlCommand
            Komut.Connection = Baglan
            Komut.CommandText = "SELECT * FROM " + Islemler.IKName + "..TIK_TANTATIL WHERE 1=1"
            Dim Adaptor As New SqlDataAdapter(Komut)
            Dim Kayit As New DataTable
            Adaptor.Fill(Kayit)

            GridControl10.DataSource = Kayit
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Dispatch compares the selected page's Name with each known tab's Name. A page matching none
    ''' of the ten does nothing, and a missing selection raises an exception that the empty Catch
    ''' absorbs.
    ''' </summary>
    Private Sub btnYeni_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYeni.ItemClick
        Try
            Dim tabName As String = XtraTabControl1.SelectedTabPage.Name
            If tabName = tabDepartman.Name Then
                YeniDepartman()
            ElseIf tabName = tabAltDepartman.Name Then
                YeniAltDepartman()
            ElseIf tabName = tabGorevler.Name Then
                YeniGorev()
            ElseIf tabName = tabServisler.Name Then
                YeniServis()
            ElseIf tabName = tabDurum.Name Then
                YeniDurum()
            ElseIf tabName = tabFirma.Name Then
                YeniFirma()
            ElseIf tabName = tabBordro.Name Then
                YeniBordro()
            ElseIf tabName = tabDonem.Name Then
                YeniDonem()
            ElseIf tabName = tabKesintiKazanc.Name Then
                YeniKesinti()
            ElseIf tabName = tabTatiller.Name Then
                YeniTatil()
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Resets every tab and runs ten queries in sequence. Each Yeni method catches its own errors,
    ''' so one failing tab does not stop the later ones from resetting.
    ''' </summary>
    Public Sub Yeni()
        Try
            YeniDepartman()
            YeniAltDepartman()
            YeniGorev()
            YeniServis()
            YeniDurum()
            YeniFirma()
            YeniBordro()
            YeniDonem()
            YeniKesinti()
            YeniTatil()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The id goes back to "0" and the name is cleared before the grid reloads. ListeDepartman
    ''' reports its own database errors, so this Catch only sees failures while setting the
    ''' controls.
    ''' </summary>
    Public Sub YeniDepartman()
        Try
            txtDepartmanId.Text = "0"
            txtDepartmanAdi.Text = ""

            ListeDepartman()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Same reset as YeniDepartman for the sub-department tab, reloading GridControl2.
    ''' </summary>
    Public Sub YeniAltDepartman()
        Try
            txtAltDepartmanId.Text = "0"
            txtAltDepartmanAdi.Text = ""

            ListeAltDepartman()
        Catch ex As Exception

        End Try
    End Sub
    Public Sub YeniGorev()
        Try
            txtGorevId.Text = "0"
            txtGorevAdi.Text = ""

            ListeGorev()
        Catch ex As Exception

        End Try
    End Sub
    Public Sub YeniServis()
        Try
            txtServisId.Text = "0"
            txtServisAdı.Text = ""

            ListeServis()
        Catch ex As Exception

        End Try
    End Sub
    Public Sub YeniDurum()
        Try
            txtDurumId.Text = "0"
            txtDurumAdi.Text = ""

            ListeDurum()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Clears all seven company text fields plus the id, then reloads GridControl6.
    ''' </summary>
    Public Sub YeniFirma()
        Try
            txtFirmaId.Text = "0"
            txtFirmaAdi.Text = ""
            txtFirmaAdres.Text = ""
            txtFirmaFax.Text = ""
            txtFirmaIl.Text = ""
            txtFirmaIlce.Text = ""
            txtFirmaTelefon.Text = ""
            txtFirmaVergiNo.Text = ""

            ListeFirma()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' SelectedIndex -1 leaves both combo boxes with no item chosen, the coefficient editor is set
    ''' to numeric 0 and the check box is cleared before GridControl7 reloads.
    ''' </summary>
    Public Sub YeniBordro()
        Try
            txtBordroAlanId.Text = "0"
            txtBordroAlanAdi.Text = ""
            txtBordroKisaAdi.Text = ""
            cmbAlan.SelectedIndex = -1
            cmbBordroAlanTuru.SelectedIndex = -1
            txtKatsayi.EditValue = 0
            txtKisisel.Checked = False

            ListeBordro()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The duration fields are reset as "00:00" text, while their day counts go to 0. The group,
    ''' both dates and the target field go to Nothing so the editors show empty.
    ''' </summary>
    Public Sub YeniDonem()
        Try
            txtDonemAdi.Text = ""
            txtDonemGrubu.EditValue = Nothing
            txtDonemBasTar.EditValue = Nothing
            txtDonemBitTar.EditValue = Nothing
            txtDonemCalismaEksigi.Text = "00:00"
            txtDonemCalismaEksigiGun.EditValue = 0
            txtDonemCikarilacagiAlan.EditValue = 0
            txtDonemCalismaFazlaligi.Text = "00:00"
            txtDonemCalismaFazlaligiGun.EditValue = 0
            txtDonemEklenecegiAlan.EditValue = Nothing
            txtDonemId.Text = "0"

            ListeDonem()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Resets the deduction tab's id, type text and check box, then reloads GridControl9.
    ''' </summary>
    Public Sub YeniKesinti()
        Try
            txtKesintiId.Text = "0"
            txtKesintiTuru.Text = ""
            chkHesaplamaDikkat.Checked = False

            ListeKesinti()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Setting SelectedIndex to -1 leaves no calculation option chosen. The payroll field editor is
    ''' emptied with Nothing and the work-day count set to 0 before GridControl10 reloads.
    ''' </summary>
    Public Sub YeniTatil()
        Try
            txtTatilAdi.Text = ""
            txtTatilBordroAlani.EditValue = Nothing
            txtTatilCalismaGun.EditValue = 0
            txtTatilHakedilenSure.Text = ""
            txtTatilId.Text = "0"
            txtTatilKisaAdi.Text = ""
            radioCalismaHesaplamaTuru.SelectedIndex = -1

            ListeTatil()
        Catch ex As Exception

        End Try
    End Sub
End Class
