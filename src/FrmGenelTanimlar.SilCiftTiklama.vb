' Deletes the record loaded in the selected tab of a multi-tab definitions form, and fills each
' tab's edit boxes from a double-clicked grid row. The delete handler chooses a branch by the
' selected tab page's name. Each branch reads the key from that tab's ID box, asks for
' confirmation, and runs one parameterized DELETE on the shared connection Baglan inside a
' transaction. It then commits and calls that tab's own follow-up method, such as YeniDepartman.
' The double-click handlers load keys into those ID boxes, so a row is double-clicked or its key
' typed before a delete has anything to act on.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports ObredexCommon
Imports ObredexCommon.Helpers
Imports ObredexForms.Obredex_Classes

Partial Public Class FrmGenelTanimlar
    Inherits XtraForm

    ''' <summary>
    ''' All ten branches follow the same order: read and check the ID, confirm, reopen the
    ''' connection, begin a transaction, delete, commit, close, report, run the tab's follow-up and
    ''' clear Bekle. If the selected tab matches no Case, nothing happens. Errors raised before a
    ''' branch's inner Try go to the outer Catch.
    ''' </summary>
    Private Sub btnSil_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSil.ItemClick
        Try
            ' Each Case compares this name with the Name of a tab page control, so a page with no
            ' matching Case here makes the button do nothing.
            Dim sayfaadi As String = Me.XtraTabControl1.SelectedTabPage.Name
            Select Case sayfaadi
                Case tabDepartman.Name
                    ' An empty box gives 0. Text that is not a whole number fails the conversion
                    ' to Integer and ends up in the outer Catch, which shows the error.
                    Dim id As Integer = If(txtDepartmanId.Text.Trim = "", 0, txtDepartmanId.Text.Trim)
                    ' An ID of 0 also means nothing is loaded, so a row whose key is 0 cannot be
                    ' deleted here. For example, an empty box gives 0, which shows the warning and
                    ' leaves without touching the database.
                    If id = 0 Then
                        Msg.Mesaj("Silinecek Kayıt Bulunamadı ...", True)
                        Exit Sub
                    End If
                    ' The Then part is empty on purpose: only an OK answer goes on, and any other
                    ' answer leaves before the connection is opened.
                    If Msg.Sor(Msg.AskDelete, False) = Windows.Forms.DialogResult.OK Then
                    Else
                        Exit Sub
                    End If
                    ' Closing first lets the Open below succeed on a connection that is already
                    ' open. The inner Catch does not close Baglan, so a failed delete can leave it
                    ' open for the next click.
                    If Baglan.State = ConnectionState.Open Then
                        Baglan.Close()
                    End If
                    Baglan.Open()
                    Dim sorgu As New SqlCommand
                    sorgu.Connection = Baglan
                    ' The transaction is set on the command before it runs. SqlClient requires a
                    ' command on a connection with a pending local transaction to carry that
                    ' transaction, or ExecuteNonQuery throws.
                    Dim Tran As SqlTransaction = Baglan.BeginTransaction
                    sorgu.Transaction = Tran
                    Try
                        ' The "name..TABLE" form is a T-SQL three-part name with the schema left
                        ' out, so the table is looked up in the database named by Islemler.IKName
                        ' under the default schema. Only the key travels as a parameter.
                        sorgu.CommandText = "DELETE FROM " & Islemler.IKName & "..TIK_TANDEPARTMAN WHERE TANDEPID=@TANDEPID"
                        sorgu.Parameters.Clear()
                        sorgu.Parameters.AddWithValue("@TANDEPID", id)
                        ' The affected-row count is not read. An ID that is no longer in the table
                        ' still commits and shows the deleted message.
                        sorgu.ExecuteNonQuery()
                        Tran.Commit()
                        ' The connection is closed only on this success path and only after
                        ' Commit, so closing cannot lose the delete.
                        If Baglan.State = ConnectionState.Open Then
                            Baglan.Close()
                        End If
                        Msg.Mesaj(Msg.Deleted, False)
                        ' The follow-up runs after the commit. If it throws, the inner Catch tries
                        ' Rollback on a finished transaction, that failure is dropped, and
                        ' Msg.Hata shows the follow-up's error while the delete stays committed.
                        YeniDepartman()
                        ' Bekle is cleared only when the whole success path completes. A failed
                        ' delete leaves it unchanged.
                        Bekle = False
                    Catch ex As Exception
                        Try
                            ' Rollback has its own Try because it can throw too, for example after
                            ' a commit or on a broken connection. Its exception is discarded, so
                            ' the user sees the original error ex instead.
                            Tran.Rollback()
                        Catch ex1 As Exception

                        End Try
                        ' The branch ends here after the error is shown, and the connection stays
                        ' in whatever state the failure left it.
                        Msg.Hata(ex)
                    End Try
                Case tabAltDepartman.Name
                    ' The same ID rule applies as on the department tab: a trimmed empty box gives
                    ' 0, and " 12 " gives 12.
                    Dim id As Integer = If(txtAltDepartmanId.Text.Trim = "", 0, txtAltDepartmanId.Text.Trim)
                    If id = 0 Then
                        Msg.Mesaj("Silinecek Kayıt Bulunamadı ...", True)
                        Exit Sub
                    End If
                    If Msg.Sor(Msg.AskDelete, False) = Windows.Forms.DialogResult.OK Then
                    Else
                        Exit Sub
                    End If
                    If Baglan.State = ConnectionState.Open Then
                        Baglan.Close()
                    End If
                    Baglan.Open()
                    Dim sorgu As New SqlCommand
                    sorgu.Connection = Baglan
                    Dim Tran As SqlTransaction = Baglan.BeginTransaction
                    sorgu.Transaction = Tran
                    Try
                        ' The key column is ID. txtAltDepartmanId is filled from the ID cell of
                        ' GridViewAltDepartman, so both sides must keep using the same column.
                        sorgu.CommandText = "DELETE FROM " & Islemler.IKName & "..TIK_TANALTDEPARTMAN WHERE ID=@ID"
                        sorgu.Parameters.Clear()
                        sorgu.Parameters.AddWithValue("@ID", id)
                        sorgu.ExecuteNonQuery()
                        Tran.Commit()
                        If Baglan.State = ConnectionState.Open Then
                            Baglan.Close()
                        End If
                        Msg.Mesaj(Msg.Deleted, False)
                        YeniAltDepartman()
                        Bekle = False
                    Catch ex As Exception
                        Try
                            Tran.Rollback()
                        Catch ex1 As Exception

                        End Try
                        Msg.Hata(ex)
                    End Try
                Case tabGorevler.Name
                    ' The ID rule is the same here. Text such as "x" fails the Integer conversion
                    ' and is reported by the outer Catch, before any connection work.
                    Dim id As Integer = If(txtGorevId.Text.Trim = "", 0, txtGorevId.Text.Trim)
                    If id = 0 Then
                        Msg.Mesaj("Silinecek Kayıt Bulunamadı ...", True)
                        Exit Sub
                    End If
                    If Msg.Sor(Msg.AskDelete, False) = Windows.Forms.DialogResult.OK Then
                    Else
                        Exit Sub
                    End If
                    If Baglan.State = ConnectionState.Open Then
                        Baglan.Close()
                    End If
                    Baglan.Open()
                    Dim sorgu As New SqlCommand
                    sorgu.Connection = Baglan
                    Dim Tran As SqlTransaction = Baglan.BeginTransaction
                    sorgu.Transaction = Tran
                    Try
                        ' Deletes from TIK_TANGOREV by ID. The key comes from the ID cell that
                        ' GridControl3's double-click copies into txtGorevId.
                        sorgu.CommandText = "DELETE FROM " & Islemler.IKName & "..TIK_TANGOREV WHERE ID=@ID"
                        sorgu.Parameters.Clear()
                        sorgu.Parameters.AddWithValue("@ID", id)
                        sorgu.ExecuteNonQuery()
                        Tran.Commit()
                        If Baglan.State = ConnectionState.Open Then
                            Baglan.Close()
                        End If
                        Msg.Mesaj(Msg.Deleted, False)
                        YeniGorev()
                        Bekle = False
                    Catch ex As Exception
                        Try
                            Tran.Rollback()
                        Catch ex1 As Exception

                        End Try
                        Msg.Hata(ex)
                    End Try
                Case tabServisler.Name
                    ' txtServisId is filled by GridControl4's double-click. An empty box stops at
                    ' the check below.
                    Dim id As Integer = If(txtServisId.Text.Trim = "", 0, txtServisId.Text.Trim)
                    If id = 0 Then
                        Msg.Mesaj("Silinecek Kayıt Bulunamadı ...", True)
                        Exit Sub
                    End If
                    If Msg.Sor(Msg.AskDelete, False) = Windows.Forms.DialogResult.OK Then
                    Else
                        Exit Sub
                    End If
                    If Baglan.State = ConnectionState.Open Then
                        Baglan.Close()
                    End If
                    Baglan.Open()
                    Dim sorgu As New SqlCommand
                    sorgu.Connection = Baglan
                    Dim Tran As SqlTransaction = Baglan.BeginTransaction
                    sorgu.Transaction = Tran
                    Try
                        ' Deletes from TIK_TANSERVISLER by ID, following the same commit, close,
                        ' message and follow-up order as the other tabs.
                        sorgu.CommandText = "DELETE FROM " & Islemler.IKName & "..TIK_TANSERVISLER WHERE ID=@ID"
                        sorgu.Parameters.Clear()
                        sorgu.Parameters.AddWithValue("@ID", id)
                        sorgu.ExecuteNonQuery()
                        Tran.Commit()
                        If Baglan.State = ConnectionState.Open Then
                            Baglan.Close()
                        End If
                        Msg.Mesaj(Msg.Deleted, False)
                        YeniServis()
                        Bekle = False
                    Catch ex As Exception
                        Try
                            Tran.Rollback()
                        Catch ex1 As Exception

                        End Try
                        Msg.Hata(ex)
                    End Try
                Case tabDurum.Name
                    ' txtDurumId is filled by GridControl5's double-click from its ID cell.
                    Dim id As Integer = If(txtDurumId.Text.Trim = "", 0, txtDurumId.Text.Trim)
                    If id = 0 Then
                        Msg.Mesaj("Silinecek Kayıt Bulunamadı ...", True)
                        Exit Sub
                    End If
                    If Msg.Sor(Msg.AskDelete, False) = Windows.Forms.DialogResult.OK Then
                    Else
                        Exit Sub
                    End If
                    If Baglan.State = ConnectionState.Open Then
                        Baglan.Close()
                    End If
                    Baglan.Open()
                    Dim sorgu As New SqlCommand
                    sorgu.Connection = Baglan
                    Dim Tran As SqlTransaction = Baglan.BeginTransaction
                    sorgu.Transaction = Tran
                    Try
                        ' Deletes from TIK_TANDURUM by ID. If this fails, the transaction is
                        ' rolled back and YeniDurum is not called.
                        sorgu.CommandText = "DELETE FROM " & Islemler.IKName & "..TIK_TANDURUM WHERE ID=@ID"
                        sorgu.Parameters.Clear()
                        sorgu.Parameters.AddWithValue("@ID", id)
                        sorgu.ExecuteNonQuery()
                        Tran.Commit()
                        If Baglan.State = ConnectionState.Open Then
                            Baglan.Close()
                        End If
                        Msg.Mesaj(Msg.Deleted, False)
                        YeniDurum()
                        Bekle = False
                    Catch ex As Exception
                        Try
                            Tran.Rollback()
                        Catch ex1 As Exception

                        End Try
                        Msg.Hata(ex)
                    End Try
                Case tabFirma.Name
                    ' txtFirmaId holds the SIRID value that GridControl6's double-click copies in.
                    Dim id As Integer = If(txtFirmaId.Text.Trim = "", 0, txtFirmaId.Text.Trim)
                    If id = 0 Then
                        Msg.Mesaj("Silinecek Kayıt Bulunamadı ...", True)
                        Exit Sub
                    End If
                    If Msg.Sor(Msg.AskDelete, False) = Windows.Forms.DialogResult.OK Then
                    Else
                        Exit Sub
                    End If
                    If Baglan.State = ConnectionState.Open Then
                        Baglan.Close()
                    End If
                    Baglan.Open()
                    Dim sorgu As New SqlCommand
                    sorgu.Connection = Baglan
                    Dim Tran As SqlTransaction = Baglan.BeginTransaction
                    sorgu.Transaction = Tran
                    Try
                        ' The parameter is named @ID but compares against the SIRID column, which
                        ' matches the SIRID cell loaded into txtFirmaId. Parameter name and column
                        ' name are independent.
                        sorgu.CommandText = "DELETE FROM " & Islemler.IKName & "..TIK_TANSIRKET WHERE SIRID=@ID"
                        sorgu.Parameters.Clear()
                        sorgu.Parameters.AddWithValue("@ID", id)
                        sorgu.ExecuteNonQuery()
                        Tran.Commit()
                        If Baglan.State = ConnectionState.Open Then
                            Baglan.Close()
                        End If
                        Msg.Mesaj(Msg.Deleted, False)
                        YeniFirma()
                        Bekle = False
                    Catch ex As Exception
                        Try
                            Tran.Rollback()
                        Catch ex1 As Exception

                        End Try
                        Msg.Hata(ex)
                    End Try
                Case tabBordro.Name
                    ' The key for this tab is read from txtBordroAlanId. The same 0 and conversion
                    ' rules apply.
                    Dim id As Integer = If(txtBordroAlanId.Text.Trim = "", 0, txtBordroAlanId.Text.Trim)
                    If id = 0 Then
                        Msg.Mesaj("Silinecek Kayıt Bulunamadı ...", True)
                        Exit Sub
                    End If
                    If Msg.Sor(Msg.AskDelete, False) = Windows.Forms.DialogResult.OK Then
                    Else
                        Exit Sub
                    End If
                    If Baglan.State = ConnectionState.Open Then
                        Baglan.Close()
                    End If
                    Baglan.Open()
                    Dim sorgu As New SqlCommand
                    sorgu.Connection = Baglan
                    Dim Tran As SqlTransaction = Baglan.BeginTransaction
                    sorgu.Transaction = Tran
                    Try
                        ' Deletes from TIK_TANBORDRO, where the key column and the parameter are
                        ' both ALANID instead of ID.
                        sorgu.CommandText = "DELETE FROM " & Islemler.IKName & "..TIK_TANBORDRO WHERE ALANID=@ALANID"
                        sorgu.Parameters.Clear()
                        sorgu.Parameters.AddWithValue("@ALANID", id)
                        sorgu.ExecuteNonQuery()
                        Tran.Commit()
                        If Baglan.State = ConnectionState.Open Then
                            Baglan.Close()
                        End If
                        Msg.Mesaj(Msg.Deleted, False)
                        YeniBordro()
                        Bekle = False
                    Catch ex As Exception
                        Try
                            Tran.Rollback()
                        Catch ex1 As Exception

                        End Try
                        Msg.Hata(ex)
                    End Try
                Case tabDonem.Name
                    ' The key is read from txtDonemId, with the same empty-box and conversion
                    ' rules.
                    Dim id As Integer = If(txtDonemId.Text.Trim = "", 0, txtDonemId.Text.Trim)
                    If id = 0 Then
                        Msg.Mesaj("Silinecek Kayıt Bulunamadı ...", True)
                        Exit Sub
                    End If
                    If Msg.Sor(Msg.AskDelete, False) = Windows.Forms.DialogResult.OK Then
                    Else
                        Exit Sub
                    End If
                    If Baglan.State = ConnectionState.Open Then
                        Baglan.Close()
                    End If
                    Baglan.Open()
                    Dim sorgu As New SqlCommand
                    sorgu.Connection = Baglan
                    Dim Tran As SqlTransaction = Baglan.BeginTransaction
                    sorgu.Transaction = Tran
                    Try
                        ' Deletes from TIK_TANDONEM by ID, then YeniDonem runs only after the
                        ' commit.
                        sorgu.CommandText = "DELETE FROM " & Islemler.IKName & "..TIK_TANDONEM WHERE ID=@ID"
                        sorgu.Parameters.Clear()
                        sorgu.Parameters.AddWithValue("@ID", id)
                        sorgu.ExecuteNonQuery()
                        Tran.Commit()
                        If Baglan.State = ConnectionState.Open Then
                            Baglan.Close()
                        End If
                        Msg.Mesaj(Msg.Deleted, False)
                        YeniDonem()
                        Bekle = False
                    Catch ex As Exception
                        Try
                            Tran.Rollback()
                        Catch ex1 As Exception

                        End Try
                        Msg.Hata(ex)
                    End Try
                Case tabKesintiKazanc.Name
                    ' The key is read from txtKesintiId, with the same empty-box and conversion
                    ' rules.
                    Dim id As Integer = If(txtKesintiId.Text.Trim = "", 0, txtKesintiId.Text.Trim)
                    If id = 0 Then
                        Msg.Mesaj("Silinecek Kayıt Bulunamadı ...", True)
                        Exit Sub
                    End If
                    If Msg.Sor(Msg.AskDelete, False) = Windows.Forms.DialogResult.OK Then
                    Else
                        Exit Sub
                    End If
                    If Baglan.State = ConnectionState.Open Then
                        Baglan.Close()
                    End If
                    Baglan.Open()
                    Dim sorgu As New SqlCommand
                    sorgu.Connection = Baglan
                    Dim Tran As SqlTransaction = Baglan.BeginTransaction
                    sorgu.Transaction = Tran
                    Try
                        ' Deletes from TIK_TANKESINTIKAZANC by ID inside the same transaction
                        ' pattern.
                        sorgu.CommandText = "DELETE FROM " & Islemler.IKName & "..TIK_TANKESINTIKAZANC WHERE ID=@ID"
                        sorgu.Parameters.Clear()
                        sorgu.Parameters.AddWithValue("@ID", id)
                        sorgu.ExecuteNonQuery()
                        Tran.Commit()
                        If Baglan.State = ConnectionState.Open Then
                            Baglan.Close()
                        End If
                        Msg.Mesaj(Msg.Deleted, False)
                        YeniKesinti()
                        Bekle = False
                    Catch ex As Exception
                        Try
                            Tran.Rollback()
                        Catch ex1 As Exception

                        End Try
                        Msg.Hata(ex)
                    End Try
                Case tabTatiller.Name
                    ' The key is read from txtTatilId, with the same empty-box and conversion
                    ' rules.
                    Dim id As Integer = If(txtTatilId.Text.Trim = "", 0, txtTatilId.Text.Trim)
                    If id = 0 Then
                        Msg.Mesaj("Silinecek Kayıt Bulunamadı ...", True)
                        Exit Sub
                    End If
                    If Msg.Sor(Msg.AskDelete, False) = Windows.Forms.DialogResult.OK Then
                    Else
                        Exit Sub
                    End If
                    If Baglan.State = ConnectionState.Open Then
                        Baglan.Close()
                    End If
                    Baglan.Open()
                    Dim sorgu As New SqlCommand
                    sorgu.Connection = Baglan
                    Dim Tran As SqlTransaction = Baglan.BeginTransaction
                    sorgu.Transaction = Tran
                    Try
                        ' Deletes from TIK_TANTATIL by ID. On success, YeniTatil runs and Bekle is
                        ' cleared.
                        sorgu.CommandText = "DELETE FROM " & Islemler.IKName & "..TIK_TANTATIL WHERE ID=@ID"
                        sorgu.Parameters.Clear()
                        sorgu.Parameters.AddWithValue("@ID", id)
                        sorgu.ExecuteNonQuery()
                        Tran.Commit()
                        If Baglan.State = ConnectionState.Open Then
                            Baglan.Close()
                        End If
                        Msg.Mesaj(Msg.Deleted, False)
                        YeniTatil()
                        Bekle = False
                    Catch ex As Exception
                        Try
                            Tran.Rollback()
                        Catch ex1 As Exception

                        End Try
                        Msg.Hata(ex)
                    End Try
            End Select
        Catch ex As Exception
            ' This catches errors outside the inner Try blocks, such as a failed ID conversion, a
            ' failed Open or a failed BeginTransaction. No rollback is tried here.
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Copies the key and name of GridViewDepartman's focused row into the department tab's boxes,
    ''' where the delete handler reads the key. GetFocusedRowCellValue reads whichever row has
    ''' focus, so a double-click outside the rows uses the row that was focused before.
    ''' </summary>
    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            ' The Object cell value is converted to text when it is assigned. Any exception in
            ' this Try is swallowed, so the boxes keep what they held before the failing line.
            txtDepartmanId.Text = GridViewDepartman.GetFocusedRowCellValue("TANDEPID")
            ' Joining with "" turns an empty cell into empty text. For example, a DBNull
            ' TANDEPACIK gives an empty name box instead of an error.
            txtDepartmanAdi.Text = GridViewDepartman.GetFocusedRowCellValue("TANDEPACIK") & ""
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Loads the sub-department row's ID and ADI into the sub-department tab. The ID box set here
    ''' is the one the delete branch for that tab reads.
    ''' </summary>
    Private Sub GridControl2_DoubleClick(sender As Object, e As EventArgs) Handles GridControl2.DoubleClick
        Try
            txtAltDepartmanId.Text = GridViewAltDepartman.GetFocusedRowCellValue("ID")
            ' A missing ADI value gives an empty box through the "" join.
            txtAltDepartmanAdi.Text = GridViewAltDepartman.GetFocusedRowCellValue("ADI") & ""
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Loads the focused task-grid row's ID and ADI. Errors are swallowed, so the boxes can be left
    ''' partly updated.
    ''' </summary>
    Private Sub GridControl3_DoubleClick(sender As Object, e As EventArgs) Handles GridControl3.DoubleClick
        Try
            txtGorevId.Text = GridViewGorevler.GetFocusedRowCellValue("ID")
            txtGorevAdi.Text = GridViewGorevler.GetFocusedRowCellValue("ADI") & ""
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Loads the focused row of GridViewServisler into txtServisId and txtServisAdı, with the key
    ''' copied first.
    ''' </summary>
    Private Sub GridControl4_DoubleClick(sender As Object, e As EventArgs) Handles GridControl4.DoubleClick
        Try
            txtServisId.Text = GridViewServisler.GetFocusedRowCellValue("ID")
            txtServisAdı.Text = GridViewServisler.GetFocusedRowCellValue("ADI") & ""
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Loads the focused row of GridViewDurumlar. Its ID becomes the key the delete branch for
    ''' tabDurum reads.
    ''' </summary>
    Private Sub GridControl5_DoubleClick(sender As Object, e As EventArgs) Handles GridControl5.DoubleClick
        Try
            txtDurumId.Text = GridViewDurumlar.GetFocusedRowCellValue("ID")
            txtDurumAdi.Text = GridViewDurumlar.GetFocusedRowCellValue("ADI") & ""
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Loads eight fields of the focused firm row into the firm tab. SIRID goes first because the
    ''' delete branch for tabFirma needs only that box.
    ''' </summary>
    Private Sub GridControl6_DoubleClick(sender As Object, e As EventArgs) Handles GridControl6.DoubleClick
        Try
            ' Each cell is joined to "" before it goes into its box, so an empty (DBNull) cell
            ' empties the box instead of throwing and leaving the later fields at the previous row.
            txtFirmaId.Text = GridViewFirma.GetFocusedRowCellValue("SIRID")
            ' If a line below throws, the swallowed exception leaves every later box showing the
            ' previously loaded row, while the earlier boxes already hold the new row.
            txtFirmaAdi.Text = GridViewFirma.GetFocusedRowCellValue("SIRAD") & ""
            txtFirmaAdres.Text = GridViewFirma.GetFocusedRowCellValue("SIRADRES") & ""
            txtFirmaIl.Text = GridViewFirma.GetFocusedRowCellValue("SIRIL") & ""
            txtFirmaIlce.Text = GridViewFirma.GetFocusedRowCellValue("SIRILCE") & ""
            txtFirmaTelefon.Text = GridViewFirma.GetFocusedRowCellValue("SIRTEL") & ""
            txtFirmaFax.Text = GridViewFirma.GetFocusedRowCellValue("SIRFAKS") & ""
            ' The tax number is the last field loaded, so it is updated only when every assignment
            ' above it succeeds.
            txtFirmaVergiNo.Text = GridViewFirma.GetFocusedRowCellValue("SIRVERHESNO") & ""
        Catch ex As Exception
        End Try
    End Sub

End Class
