' Loads an .xlsx sheet into a grid and writes each grid row as one record into the TIK_PUANTAJ
' table, all inside a single transaction. The constructor uses the shared connection Baglan once
' to fill the secPersonel lookup from TIK_PERSONEL, then closes it. The open button fills
' ExcelDataSource1 and binds it to GridControl1. The save button reopens Baglan, starts a
' transaction, asks for confirmation, then reads fixed grid columns per row, normalizes them and
' inserts them, committing only after the loop finishes. Other buttons open FrmPuantaj modally or
' close the form, and cell styling paints weekend dates.
Imports DevExpress.XtraEditors
Imports DevExpress.DataAccess.Excel
Imports System.Data.SqlClient
Imports ObredexCommon.Islemler
Imports ObredexCommon.Obredex.Views
Imports ObredexCommon.Classes
Imports ObredexCommon.Obredex
Imports ObredexCommon.Obredex.Editors
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Drawing
Imports DevExpress.XtraGrid.Views.Base

Public Class FrmImport
    ''' <summary>
    ''' Shared by the constructor and the save handler; each closes it if open before reopening, so
    ''' it stays open only during those operations.
    ''' </summary>
    Public Baglan As New SqlConnection(Command.Connection.ConnectionString)
    ''' <summary>
    ''' Used for error display, the save confirmation and the saved notice.
    ''' </summary>
    Public Msg As New Messages(ApplicationName)
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        Dim W As New Grid(GridView1)
        W.Indicator(35)
        GridView1.FocusedRowHandle = 0
        GridView1.ClearColumnsFilter()
        Try
            txttarih.EditValue = Now
            ' SqlConnection.Open throws on an already open connection, so it is closed first.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim ComBox As New SqlCommand
            ComBox.Connection = Baglan
            ' ADI joins PERPKNO, PERADI and PERSOYAD with spaces; the database part of the name
            ' comes from IKName, and NOLOCK reads without waiting on row locks.
            ComBox.CommandText = "select PERPKNO, PERPKNO  + ' ' + PERADI + ' ' + PERSOYAD AS ADI from " & IKName & "..TIK_PERSONEL WITH(NOLOCK)"
            Dim DA As New SqlDataAdapter(ComBox)
            Dim DT As New DataTable()
            DA.Fill(DT)
            secPersonel.DataSource = DT
            ' The lookup stores PERPKNO as its value while showing the combined ADI text.
            secPersonel.ValueMember = "PERPKNO"
            secPersonel.DisplayMember = "ADI"
            ' Only the connection is closed here; the filled DataTable stays bound to the lookup.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            GridView1.BestFitColumns()
        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Try
            Dim fileDialog As New OpenFileDialog()
            ' Only .xlsx files are offered in the dialog.
            fileDialog.Filter = " Xlsx Dosyaları |*.xlsx"
            If fileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' Fill reads the chosen file using the data source's configured settings; binding
                ' after Fill shows the loaded rows, whose field names must match the grid columns
                ' the save handler reads.
                ExcelDataSource1.FileName = fileDialog.FileName
                ExcelDataSource1.Fill()
                GridControl1.DataSource = ExcelDataSource1
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Try

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Commn As New SqlCommand : Commn.Connection = Baglan
            ' The command is tied to the transaction because SqlClient rejects commands on a
            ' connection with a pending transaction unless they carry it.
            Dim Trans As SqlTransaction = Baglan.BeginTransaction : Commn.Transaction = Trans

            ' Clearing filters makes DataRowCount and the row handles 0 to n-1 cover every loaded
            ' row, so no filtered-out row is skipped on save.
            GridView1.FocusedRowHandle = 0
            GridView1.ClearColumnsFilter()
            ' Only an OK answer continues; any other answer rolls back the empty transaction and
            ' closes the connection.
            If Msg.Sor(Msg.AskSave, False) = System.Windows.Forms.DialogResult.OK Then
            Else
                Trans.Rollback() : Baglan.Close()
                Exit Sub
            End If

            Try
                Dim Tarih As String = ""
                For i As Integer = 0 To GridView1.DataRowCount - 1
                    ' This read has no own Try, so any exception here reaches the outer handler
                    ' and rolls back every row inserted so far.
                    Dim Pno As String = GridView1.GetRowCellValue(i, colPkNo).ToString()
                    Dim Gun As String = ""
                    ' CDate parses the cell text with the current culture and it is rewritten as
                    ' an eight-digit year-month-day string; a bad date also aborts the whole
                    ' batch.
                    Tarih = CDate(GridView1.GetRowCellValue(i, colTarih).ToString()).ToString("yyyyMMdd")
                    Try
                        ' An empty day cell becomes "1"; if reading fails, Gun stays "".
                        Gun = If(GridView1.GetRowCellValue(i, colGun).ToString() = "", "1", GridView1.GetRowCellValue(i, colGun).ToString())

                    Catch ex As Exception

                    End Try
                    Dim Giris As String = ""
                    Try
                        ' A blank or missing cell gives ""; a failure in this block is swallowed
                        ' and also leaves "".
                        Giris = If(GridView1.GetRowCellValue(i, colGiris) IsNot Nothing AndAlso Not String.IsNullOrEmpty(GridView1.GetRowCellValue(i, colGiris).ToString()), GridView1.GetRowCellValue(i, colGiris).ToString(), "")
                        ' Four-character values get a leading zero, so "8:30" becomes "08:30"
                        ' while "17:45" and "830" stay unchanged.
                        If Giris.Length = 4 Then
                            Giris = "0" & Giris
                        End If

                    Catch ex As Exception

                    End Try
                    ' Cikis and the duration fields that follow use the same blank handling and
                    ' four-character zero padding as Giris.
                    Dim Cikis As String = ""
                    Try
                        Cikis = If(GridView1.GetRowCellValue(i, colCikis) IsNot Nothing AndAlso Not String.IsNullOrEmpty(GridView1.GetRowCellValue(i, colCikis).ToString()), GridView1.GetRowCellValue(i, colCikis).ToString(), "")
                        If Cikis.Length = 4 Then
                            Cikis = "0" & Cikis
                        End If
                    Catch ex As Exception

                    End Try
                    Dim CalismaSuresi As String = ""
                    Try
                        CalismaSuresi = If(GridView1.GetRowCellValue(i, colCalismaSuresi) IsNot Nothing AndAlso Not String.IsNullOrEmpty(GridView1.GetRowCellValue(i, colCalismaSuresi).ToString()), GridView1.GetRowCellValue(i, colCalismaSuresi).ToString(), "")
                        If CalismaSuresi.Length = 4 Then
                            CalismaSuresi = "0" & CalismaSuresi
                        End If
                    Catch ex As Exception

                    End Try
                    Dim FazlaMesai As String = ""
                    Try
                        FazlaMesai = If(GridView1.GetRowCellValue(i, colFazlaMesai) IsNot Nothing AndAlso Not String.IsNullOrEmpty(GridView1.GetRowCellValue(i, colFazlaMesai).ToString()), GridView1.GetRowCellValue(i, colFazlaMesai).ToString(), "")
                        If FazlaMesai.Length = 4 Then
                            FazlaMesai = "0" & FazlaMesai
                        End If
                    Catch ex As Exception

                    End Try
                    Dim PazarMesai As String = ""
                    Try
                        PazarMesai = If(GridView1.GetRowCellValue(i, colPazarMesai) IsNot Nothing AndAlso Not String.IsNullOrEmpty(GridView1.GetRowCellValue(i, colPazarMesai).ToString()), GridView1.GetRowCellValue(i, colPazarMesai).ToString(), "")
                        If PazarMesai.Length = 4 Then
                            PazarMesai = "0" & PazarMesai
                        End If
                    Catch ex As Exception

                    End Try
                    Dim ResmiMesai As String = ""
                    Try
                        ResmiMesai = If(GridView1.GetRowCellValue(i, colResmiMesai) IsNot Nothing AndAlso Not String.IsNullOrEmpty(GridView1.GetRowCellValue(i, colResmiMesai).ToString()), GridView1.GetRowCellValue(i, colResmiMesai).ToString(), "")
                        If ResmiMesai.Length = 4 Then
                            ResmiMesai = "0" & ResmiMesai
                        End If
                    Catch ex As Exception

                    End Try
                    Dim YillikIzin As String = ""
                    Try
                        YillikIzin = If(GridView1.GetRowCellValue(i, colYillikIzin) IsNot Nothing AndAlso Not String.IsNullOrEmpty(GridView1.GetRowCellValue(i, colYillikIzin).ToString()), GridView1.GetRowCellValue(i, colYillikIzin).ToString(), "")
                        If YillikIzin.Length = 4 Then
                            YillikIzin = "0" & YillikIzin
                        End If
                    Catch ex As Exception

                    End Try
                    Dim MAZERET As String = ""
                    Try
                        MAZERET = If(GridView1.GetRowCellValue(i, colMazeratMesai) IsNot Nothing AndAlso Not String.IsNullOrEmpty(GridView1.GetRowCellValue(i, colMazeratMesai).ToString()), GridView1.GetRowCellValue(i, colMazeratMesai).ToString(), "")
                        If MAZERET.Length = 4 Then
                            MAZERET = "0" & MAZERET
                        End If
                    Catch ex As Exception

                    End Try
                    Dim RAPOR As String = ""
                    Try
                        ' RAPOR stores only the flag "1" when the cell holds anything, not the
                        ' cell's content.
                        RAPOR = If(GridView1.GetRowCellValue(i, colRapor) IsNot Nothing AndAlso Not String.IsNullOrEmpty(GridView1.GetRowCellValue(i, colRapor).ToString()), "1", "")
                    Catch ex As Exception

                    End Try
                    Dim DEVAMSIZ As String = ""
                    Try
                        DEVAMSIZ = If(GridView1.GetRowCellValue(i, colDevamsizlik) IsNot Nothing AndAlso Not String.IsNullOrEmpty(GridView1.GetRowCellValue(i, colDevamsizlik).ToString()), GridView1.GetRowCellValue(i, colDevamsizlik).ToString(), "")
                        If DEVAMSIZ.Length = 4 Then
                            DEVAMSIZ = "0" & DEVAMSIZ
                        End If
                    Catch ex As Exception

                    End Try
                    Dim EKSIKSAAT As String = ""
                    Try
                        EKSIKSAAT = If(GridView1.GetRowCellValue(i, colEksikSaat) IsNot Nothing AndAlso Not String.IsNullOrEmpty(GridView1.GetRowCellValue(i, colEksikSaat).ToString()), GridView1.GetRowCellValue(i, colEksikSaat).ToString(), "")
                        If EKSIKSAAT.Length = 4 Then
                            EKSIKSAAT = "0" & EKSIKSAAT
                        End If
                    Catch ex As Exception

                    End Try
                    Dim DURUM As String = ""
                    Try
                        ' An empty cell gives ""; otherwise the cell value is taken as is, and any
                        ' failure leaves "".
                        DURUM = If(GridView1.GetRowCellValue(i, colDurum) = "", "", GridView1.GetRowCellValue(i, colDurum))
                    Catch ex As Exception

                    End Try
                    ' Creation and last-change fields get the same user code and the same
                    ' timestamp text, formatted as eight date digits, a space, then hours and
                    ' minutes.
                    Dim IlkKulKod As String = KulKod
                    Dim Ilktarihi As String = Now.ToString("yyyyMMdd HH:mm")
                    Dim SonKulKod As String = KulKod
                    Dim Sontarihi As String = Now.ToString("yyyyMMdd HH:mm")

                    ' DEPART is always written as '1'; all other values are passed as parameters.
                    Commn.CommandText = "INSERT INTO  " & IKName & "..TIK_PUANTAJ(PKNO,DEPART,TARIH,GIRIS,CIKIS,CALISMASURESI,FAZLAMESAI,PAZARMESAI,RESMITATIL,YILLIKIZIN,MAZERET,RAPOR,DEVAMSIZLIK,EKSIKSAAT,GUN,DURUM,ILKTAR,ILKKULKOD,SONKULKOD,SONTAR)
                    VALUES(@PKNO,'1',@TARIH,@GIRIS,@CIKIS,@CALISMASURESI,@FAZLAMESAI,@PAZARMESAI,@RESMITATIL,@YILLIKIZIN,
@MAZERET,@RAPOR,@DEVAMSIZLIK,@EKSIKSAAT,@GUN,@DURUM,@ILKTAR,@ILKKULKOD,@SONKULKOD,@SONTAR)"
                    ' The same command is reused for every row, so old parameters are removed
                    ' first; without this each name would be added again on the next row.
                    Commn.Parameters.Clear()
                    ' AddWithValue sends these strings as text, so empty fields are stored as
                    ' empty strings rather than NULL.
                    Commn.Parameters.AddWithValue("@PKNO", Pno)
                    Commn.Parameters.AddWithValue("@TARIH", Tarih)
                    Commn.Parameters.AddWithValue("@GIRIS", Giris)
                    Commn.Parameters.AddWithValue("@CIKIS", Cikis)
                    Commn.Parameters.AddWithValue("@CALISMASURESI", CalismaSuresi)
                    Commn.Parameters.AddWithValue("@FAZLAMESAI", FazlaMesai)
                    Commn.Parameters.AddWithValue("@PAZARMESAI", PazarMesai)
                    Commn.Parameters.AddWithValue("@RESMITATIL", ResmiMesai)
                    Commn.Parameters.AddWithValue("@YILLIKIZIN", YillikIzin)
                    Commn.Parameters.AddWithValue("@MAZERET", MAZERET)
                    Commn.Parameters.AddWithValue("@RAPOR", RAPOR)
                    Commn.Parameters.AddWithValue("@DEVAMSIZLIK", DEVAMSIZ)
                    Commn.Parameters.AddWithValue("@EKSIKSAAT", EKSIKSAAT)
                    Commn.Parameters.AddWithValue("@GUN", Gun)
                    Commn.Parameters.AddWithValue("@DURUM", DURUM)
                    Commn.Parameters.AddWithValue("@ILKTAR", Ilktarihi)
                    Commn.Parameters.AddWithValue("@ILKKULKOD", IlkKulKod)
                    Commn.Parameters.AddWithValue("@SONKULKOD", SonKulKod)
                    Commn.Parameters.AddWithValue("@SONTAR", Sontarihi)

                    Commn.ExecuteNonQuery()
                Next
                ' Committing after the loop makes the import all-or-nothing: one failing row
                ' discards every insert.
                Trans.Commit()
                Msg.Mesaj(Msg.Saved, False)
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Catch ex As Exception
                Try
                    ' Rollback can itself throw, for example when the server has already ended the
                    ' transaction, so its error is ignored and the original one is shown.
                    Trans.Rollback()
                Catch
                End Try
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Msg.Hata(ex)
            End Try
        Catch ex As Exception
            ' Reached by errors raised before the inner Try, such as opening the connection or
            ' beginning the transaction.
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Colors TARIH cells of real data rows (non-negative handles) when the date falls on Saturday
    ''' or Sunday.
    ''' </summary>
    Private Sub GridView1_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles GridView1.RowCellStyle
        Try
            If e.RowHandle >= 0 Then
                If e.Column.FieldName = "TARIH" Then
                    If e.CellValue IsNot Nothing Then
                        ' The weekday name and ToUpper both follow the current culture, so "PAZAR"
                        ' and "CUMARTESİ" (with dotted capital I) match only under Turkish culture
                        ' settings.
                        Dim Gun As String = CDate(e.CellValue).ToString("dddd").ToUpper()
                        Select Case Gun
                            Case "PAZAR"
                                ' Weekend cells use the skin's Danger fill color with white text
                                ' for contrast.
                                e.Appearance.BackColor = DevExpress.LookAndFeel.DXSkinColors.FillColors.Danger
                                e.Appearance.ForeColor = Color.White
                            Case "CUMARTESİ"
                                e.Appearance.BackColor = DevExpress.LookAndFeel.DXSkinColors.FillColors.Danger
                                e.Appearance.ForeColor = Color.White
                        End Select
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens FrmPuantaj modally; this form waits until it is closed.
    ''' </summary>
    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        Try
            Dim Puantaj As New FrmPuantaj
            Puantaj.ShowDialog()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridControl1_Click(sender As Object, e As EventArgs) Handles GridControl1.Click

    End Sub

    ''' <summary>
    ''' Closes this import form; rows that were loaded but not saved are not written.
    ''' </summary>
    Private Sub BarButtonItem5_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem5.ItemClick
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the same FrmPuantaj dialog as BarButtonItem3, modally.
    ''' </summary>
    Private Sub BarButtonItem6_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem6.ItemClick
        Try
            Dim Puantaj As New FrmPuantaj
            Puantaj.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub
End Class
