' Saves the record being edited on whichever definitions page of the form is selected when the
' save button is clicked. For that page the code checks that the name box is filled, asks the user
' to confirm, then reopens the shared connection Baglan. Inside one transaction it either inserts
' a new row and reads back its identity, or updates the row whose id is in the page's Id box.
' After the commit it closes the connection, reports success, writes the id back into the Id box,
' clears Bekle and calls the page's Yeni and Liste routines in that order. Every table is named as
' {Islemler.IKName}..table, so the database comes from Islemler.IKName and the schema is the
' connection's default. A failure inside a transaction rolls it back and is shown through
' Msg.Hata.
Imports DevExpress.Utils
Imports DevExpress.XtraWaitForm
Imports ObredexCommon
Imports ObredexForms

Partial Public Class FrmGenelTanimlar
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Kaydet Click"

    ''' <summary>
    ''' Each click saves at most one record, and only from the selected page; edits left on other
    ''' pages are neither saved nor discarded. All pages share the form-level connection Baglan, and
    ''' every branch closes it if it is open before reopening it. Any command still pending on it
    ''' when a save starts is therefore cut off. Each branch builds its own command and transaction,
    ''' and nothing from one branch carries over to the next.
    ''' </summary>
    Private Sub btnKaydet_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKaydet.ItemClick
        Try
            ' Each branch compares the selected page's Name with that page's own Name, so renaming
            ' a page in the designer keeps the match. A page with no branch does nothing. Anything
            ' thrown outside the inner Try blocks ends in the outer Catch, which shows the error.
            ' That includes a missing selected page, a connection that will not open, or a
            ' transaction that cannot begin.
            Dim tabName As String = XtraTabControl1.SelectedTabPage.Name
            If tabName = tabDepartman.Name Then
                ' The name check runs before the confirmation question, so the user is never asked
                ' to save a blank record. Only whitespace counts as blank, because the text is
                ' trimmed before the comparison.
                If txtDepartmanAdi.Text.Trim = "" Then
                    Msg.Mesaj("Lütfen Departman Adı Giriniz ...", True)
                    txtDepartmanAdi.Focus()
                    Exit Sub
                End If
                ' Only a DialogResult.OK answer from Msg.Sor continues; any other answer leaves
                ' the form and the database untouched.
                If Msg.Sor(Msg.AskSave, False) = DialogResult.OK Then
                Else
                    Exit Sub
                End If
                ' Closing first means Open is always called on a closed connection, since Open
                ' throws on one that is already open.
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Baglan.Open()
                Dim cmd As New SqlClient.SqlCommand
                cmd.Connection = Baglan
                Dim tran As SqlClient.SqlTransaction
                ' The transaction starts before the inner Try. A failure to begin therefore skips
                ' the rollback path and lands in the outer Catch, where tran would not be usable
                ' anyway.
                tran = Baglan.BeginTransaction
                cmd.Transaction = tran
                Try
                    ' An empty Id box means a new record. Example: an empty box gives orgid 0 and
                    ' the INSERT runs; a box holding "17" gives 17 and the UPDATE targets TANDEPID
                    ' = 17. Text that will not convert to an Integer throws here, inside the inner
                    ' Try, so the transaction is rolled back and the error is shown.
                    Dim orgid As Integer = If(txtDepartmanId.Text.Trim = "", 0, txtDepartmanId.Text.Trim)
                    If orgid = 0 Then
                        ' The INSERT and the SELECT go as one batch. The INSERT returns no result
                        ' set, so ExecuteScalar returns the SCOPE_IDENTITY value, which is the
                        ' identity made in this scope and not one made by a trigger.
                        cmd.CommandText = $"
                            INSERT INTO {Islemler.IKName}..TIK_TANDEPARTMAN(TANDEPKOD, TANDEPACIK, TANDEPBAGLIKOD, TANDEPTUR)
                            VALUES (@TANDEPKOD, @TANDEPACIK, @TANDEPBAGLIKOD, @TANDEPTUR) SELECT SCOPE_IDENTITY();"
                        cmd.Parameters.Clear()
                        ' Code and description both receive the same trimmed name. The parent-code
                        ' and type columns are fixed at 1 on insert and update alike, so an update
                        ' also overwrites any other value stored there with 1.
                        cmd.Parameters.AddWithValue("@TANDEPKOD", txtDepartmanAdi.Text.Trim)
                        cmd.Parameters.AddWithValue("@TANDEPACIK", txtDepartmanAdi.Text.Trim)
                        cmd.Parameters.AddWithValue("@TANDEPBAGLIKOD", 1)
                        cmd.Parameters.AddWithValue("@TANDEPTUR", 1)
                        ' SCOPE_IDENTITY comes back as a decimal, and CInt turns it into the
                        ' Integer that is later written to the Id box.
                        orgid = CInt(cmd.ExecuteScalar)
                    Else
                        ' An id that matches no row updates nothing. The zero affected-row count
                        ' is not checked, so the commit and the "Saved" message still follow.
                        cmd.CommandText = $"
                            UPDATE {Islemler.IKName}..TIK_TANDEPARTMAN SET TANDEPKOD = @TANDEPKOD,TANDEPACIK = @TANDEPACIK,TANDEPBAGLIKOD = @TANDEPBAGLIKOD,TANDEPTUR = @TANDEPTUR
                            WHERE TANDEPID = @TANDEPID"
                        ' Parameters are cleared before being added, even though the command is
                        ' new, so the INSERT and UPDATE paths each start from an empty list.
                        cmd.Parameters.Clear()
                        cmd.Parameters.AddWithValue("@TANDEPKOD", txtDepartmanAdi.Text.Trim)
                        cmd.Parameters.AddWithValue("@TANDEPACIK", txtDepartmanAdi.Text.Trim)
                        cmd.Parameters.AddWithValue("@TANDEPBAGLIKOD", 1)
                        cmd.Parameters.AddWithValue("@TANDEPTUR", 1)
                        cmd.Parameters.AddWithValue("@TANDEPID", orgid)
                        cmd.ExecuteNonQuery()
                    End If
                    ' The commit comes before any UI work. An exception thrown later in this Try,
                    ' for example by a refresh, still reaches the Catch, where Rollback on the
                    ' already committed transaction throws, the inner Try swallows that, and the
                    ' error is shown even though the data was saved.
                    tran.Commit()
                    ' The connection is closed only on the success path; the Catch below does not
                    ' close it, so the next save's close-then-open step handles whatever state is
                    ' left.
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Msg.Mesaj(Msg.Saved, False)
                    ' The id is written back before YeniDepartman and ListeDepartman run, so any
                    ' of them that reads txtDepartmanId sees the saved id. An inserted row's new
                    ' identity, for example 18, replaces the 0.
                    txtDepartmanId.Text = orgid
                    ' Bekle is cleared before the refresh routines run, so they run with it False.
                    Bekle = False
                    YeniDepartman()
                    ListeDepartman()
                Catch ex As Exception
                    ' Rollback has its own Try so that a rollback failure, such as on a broken
                    ' connection, cannot replace the original exception, which is the one passed
                    ' to Msg.Hata.
                    Try
                        tran.Rollback()
                    Catch exex As Exception
                    End Try
                    Msg.Hata(ex)
                End Try
            Else If tabName = tabAltDepartman.Name Then
                ' The sub-department page follows the same validate, confirm, reopen and
                ' transaction sequence as the department page, against a table with a single ADI
                ' column.
                If txtAltDepartmanAdi.Text.Trim = "" Then
                    Msg.Mesaj("Lütfen Alt Departman Adı Giriniz ...", True)
                    txtAltDepartmanAdi.Focus()
                    Exit Sub
                End If
                If Msg.Sor(Msg.AskSave, False) = DialogResult.OK Then
                Else
                    Exit Sub
                End If
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Baglan.Open()
                Dim cmd As New SqlClient.SqlCommand
                cmd.Connection = Baglan
                Dim tran As SqlClient.SqlTransaction
                tran = Baglan.BeginTransaction
                cmd.Transaction = tran
                Try
                    ' The same id rule applies: an empty txtAltDepartmanId inserts and a numeric
                    ' value updates the row with that ID.
                    Dim orgid As Integer = If(txtAltDepartmanId.Text.Trim = "", 0, txtAltDepartmanId.Text.Trim)
                    If orgid = 0 Then
                        ' Only ADI is written; the new row's ID comes back through SCOPE_IDENTITY
                        ' in the same batch.
                        cmd.CommandText = $"
                            INSERT INTO {Islemler.IKName}..TIK_TANALTDEPARTMAN(ADI)
                            VALUES (@ADI) SELECT SCOPE_IDENTITY();"
                        cmd.Parameters.Clear()
                        cmd.Parameters.AddWithValue("@ADI", txtAltDepartmanAdi.Text.Trim)
                        orgid = CInt(cmd.ExecuteScalar)
                    Else
                        ' The update key is the ID column, unlike the department table, which uses
                        ' TANDEPID.
                        cmd.CommandText = $"
                            UPDATE {Islemler.IKName}..TIK_TANALTDEPARTMAN SET ADI=@ADI WHERE ID = @ID"
                        cmd.Parameters.Clear()
                        cmd.Parameters.AddWithValue("@ADI", txtAltDepartmanAdi.Text.Trim)
                        cmd.Parameters.AddWithValue("@ID", orgid)
                        cmd.ExecuteNonQuery()
                    End If
                    tran.Commit()
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Msg.Mesaj(Msg.Saved, False)
                    ' The identity from the insert, or the unchanged id from the update, is shown
                    ' before YeniAltDepartman and ListeAltDepartman run.
                    txtAltDepartmanId.Text = orgid
                    Bekle = False
                    YeniAltDepartman()
                    ListeAltDepartman()
                Catch ex As Exception
                    Try
                        tran.Rollback()
                    Catch exex As Exception
                    End Try
                    Msg.Hata(ex)
                End Try
            Else If tabName = tabGorevler.Name Then
                ' The duty page uses the same sequence, keyed on txtGorevAdi for the name and
                ' txtGorevId for the row.
                If txtGorevAdi.Text.Trim = "" Then
                    Msg.Mesaj("Lütfen Görev Adı Giriniz ...", True)
                    txtGorevAdi.Focus()
                    Exit Sub
                End If
                If Msg.Sor(Msg.AskSave, False) = DialogResult.OK Then
                Else
                    Exit Sub
                End If
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Baglan.Open()
                Dim cmd As New SqlClient.SqlCommand
                cmd.Connection = Baglan
                Dim tran As SqlClient.SqlTransaction
                tran = Baglan.BeginTransaction
                cmd.Transaction = tran
                Try
                    ' An empty txtGorevId makes orgid 0 and triggers an insert into TIK_TANGOREV;
                    ' any other text must convert to an Integer.
                    Dim orgid As Integer = If(txtGorevId.Text.Trim = "", 0, txtGorevId.Text.Trim)
                    If orgid = 0 Then
                        ' The single-column insert returns its identity through ExecuteScalar, so
                        ' orgid holds the new ID before the commit.
                        cmd.CommandText = $"
                            INSERT INTO {Islemler.IKName}..TIK_TANGOREV(ADI)
                            VALUES (@ADI) SELECT SCOPE_IDENTITY();"
                        cmd.Parameters.Clear()
                        cmd.Parameters.AddWithValue("@ADI", txtGorevAdi.Text.Trim)
                        orgid = CInt(cmd.ExecuteScalar)
                    Else
                        cmd.CommandText = $"
                            UPDATE {Islemler.IKName}..TIK_TANGOREV SET ADI=@ADI WHERE ID = @ID"
                        cmd.Parameters.Clear()
                        cmd.Parameters.AddWithValue("@ADI", txtGorevAdi.Text.Trim)
                        cmd.Parameters.AddWithValue("@ID", orgid)
                        cmd.ExecuteNonQuery()
                    End If
                    tran.Commit()
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Msg.Mesaj(Msg.Saved, False)
                    ' The id box is refreshed from orgid, then the Yeni and Liste routines for
                    ' this page run in that order.
                    txtGorevId.Text = orgid
                    Bekle = False
                    YeniGorev()
                    ListeGorev()
                Catch ex As Exception
                    Try
                        tran.Rollback()
                    Catch exex As Exception
                    End Try
                    Msg.Hata(ex)
                End Try
            Else If tabName = tabServisler.Name Then
                ' The control name txtServisAdı contains a dotless ı, and every reference in this
                ' branch must spell it the same way.
                If txtServisAdı.Text.Trim = "" Then
                    Msg.Mesaj("Lütfen Servis Adı Giriniz ...", True)
                    txtServisAdı.Focus()
                    Exit Sub
                End If
                If Msg.Sor(Msg.AskSave, False) = DialogResult.OK Then
                Else
                    Exit Sub
                End If
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Baglan.Open()
                Dim cmd As New SqlClient.SqlCommand
                cmd.Connection = Baglan
                Dim tran As SqlClient.SqlTransaction
                tran = Baglan.BeginTransaction
                cmd.Transaction = tran
                Try
                    ' The service id box decides insert or update in the same way, and the same
                    ' conversion rule applies.
                    Dim orgid As Integer = If(txtServisId.Text.Trim = "", 0, txtServisId.Text.Trim)
                    If orgid = 0 Then
                        cmd.CommandText = $"
                            INSERT INTO {Islemler.IKName}..TIK_TANSERVISLER(ADI)
                            VALUES (@ADI) SELECT SCOPE_IDENTITY();"
                        cmd.Parameters.Clear()
                        cmd.Parameters.AddWithValue("@ADI", txtServisAdı.Text.Trim)
                        ' ExecuteScalar returns the identity of the new TIK_TANSERVISLER row; CInt
                        ' narrows the decimal to an Integer.
                        orgid = CInt(cmd.ExecuteScalar)
                    Else
                        cmd.CommandText = $"
                            UPDATE {Islemler.IKName}..TIK_TANSERVISLER SET ADI=@ADI WHERE ID = @ID"
                        cmd.Parameters.Clear()
                        cmd.Parameters.AddWithValue("@ADI", txtServisAdı.Text.Trim)
                        cmd.Parameters.AddWithValue("@ID", orgid)
                        cmd.ExecuteNonQuery()
                    End If
                    tran.Commit()
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Msg.Mesaj(Msg.Saved, False)
                    ' After the commit the service id is written back, then YeniServis and
                    ' ListeServis run.
                    txtServisId.Text = orgid
                    Bekle = False
                    YeniServis()
                    ListeServis()
                Catch ex As Exception
                    Try
                        tran.Rollback()
                    Catch exex As Exception
                    End Try
                    Msg.Hata(ex)
                End Try
            Else If tabName = tabDurum.Name Then
                ' The status page follows the shared sequence, with txtDurumAdi as the required
                ' field.
                If txtDurumAdi.Text.Trim = "" Then
                    Msg.Mesaj("Lütfen Durum Adı Giriniz ...", True)
                    txtDurumAdi.Focus()
                    Exit Sub
                End If
                If Msg.Sor(Msg.AskSave, False) = DialogResult.OK Then
                Else
                    Exit Sub
                End If
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Baglan.Open()
                Dim cmd As New SqlClient.SqlCommand
                cmd.Connection = Baglan
                Dim tran As SqlClient.SqlTransaction
                tran = Baglan.BeginTransaction
                cmd.Transaction = tran
                Try
                    ' An empty txtDurumId gives 0 and an insert; a numeric value gives an update
                    ' of that ID.
                    Dim orgid As Integer = If(txtDurumId.Text.Trim = "", 0, txtDurumId.Text.Trim)
                    If orgid = 0 Then
                        cmd.CommandText = $"
                            INSERT INTO {Islemler.IKName}..TIK_TANDURUM(ADI)
                            VALUES (@ADI) SELECT SCOPE_IDENTITY();"
                        cmd.Parameters.Clear()
                        cmd.Parameters.AddWithValue("@ADI", txtDurumAdi.Text.Trim)
                        orgid = CInt(cmd.ExecuteScalar)
                    Else
                        cmd.CommandText = $"
                            UPDATE {Islemler.IKName}..TIK_TANDURUM SET ADI=@ADI WHERE ID = @ID"
                        cmd.Parameters.Clear()
                        cmd.Parameters.AddWithValue("@ADI", txtDurumAdi.Text.Trim)
                        cmd.Parameters.AddWithValue("@ID", orgid)
                        ' The affected-row count from ExecuteNonQuery is discarded, so an id with
                        ' no matching row still counts as saved.
                        cmd.ExecuteNonQuery()
                    End If
                    tran.Commit()
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Msg.Mesaj(Msg.Saved, False)
                    ' The id written here is either the identity just read or the id the update
                    ' used.
                    txtDurumId.Text = orgid
                    Bekle = False
                    YeniDurum()
                    ListeDurum()
                Catch ex As Exception
                    Try
                        tran.Rollback()
                    Catch exex As Exception
                    End Try
                    Msg.Hata(ex)
                End Try
            Else If tabName = tabFirma.Name Then
                ' Only the company name is required; address, province, district, phone, fax and
                ' tax number may be blank and are then stored as empty strings, not NULL.
                If txtFirmaAdi.Text.Trim = "" Then
                    Msg.Mesaj("Lütfen Firma Adı Giriniz ...", True)
                    txtFirmaAdi.Focus()
                    Exit Sub
                End If
                If Msg.Sor(Msg.AskSave, False) = DialogResult.OK Then
                Else
                    Exit Sub
                End If
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Baglan.Open()
                Dim cmd As New SqlClient.SqlCommand
                cmd.Connection = Baglan
                Dim tran As SqlClient.SqlTransaction
                tran = Baglan.BeginTransaction
                cmd.Transaction = tran
                Try
                    Dim orgid As Integer = If(txtFirmaId.Text.Trim = "", 0, txtFirmaId.Text.Trim)
                    If orgid = 0 Then
                        ' The column list and the VALUES list match position by position across
                        ' seven columns; a column added to one list must also be added to the
                        ' other and given a parameter.
                        cmd.CommandText = $"
                            INSERT INTO {Islemler.IKName}..TIK_TANSIRKET
                            (SIRAD, SIRADRES, SIRIL, SIRILCE, SIRTEL, SIRFAKS, SIRVERHESNO)
                            VALUES (@SIRAD, @SIRADRES, @SIRIL, @SIRILCE, @SIRTEL, @SIRFAKS, @SIRVERHESNO);
                            SELECT SCOPE_IDENTITY();"
                        cmd.Parameters.Clear()
                        cmd.Parameters.AddWithValue("@SIRAD", txtFirmaAdi.Text.Trim)
                        ' Each optional box is trimmed like the name, so leading or trailing
                        ' spaces never reach the table.
                        cmd.Parameters.AddWithValue("@SIRADRES", txtFirmaAdres.Text.Trim)
                        cmd.Parameters.AddWithValue("@SIRIL", txtFirmaIl.Text.Trim)
                        cmd.Parameters.AddWithValue("@SIRILCE", txtFirmaIlce.Text.Trim)
                        cmd.Parameters.AddWithValue("@SIRTEL", txtFirmaTelefon.Text.Trim)
                        cmd.Parameters.AddWithValue("@SIRFAKS", txtFirmaFax.Text.Trim)
                        cmd.Parameters.AddWithValue("@SIRVERHESNO", txtFirmaVergiNo.Text.Trim)
                        orgid = CInt(cmd.ExecuteScalar)
                    Else
                        ' The update rewrites all seven columns from the boxes, so clearing a box
                        ' and saving stores an empty string over the old value.
                        cmd.CommandText = $"
                        UPDATE {Islemler.IKName}..TIK_TANSIRKET
                        SET SIRAD = @SIRAD,SIRADRES = @SIRADRES,SIRIL = @SIRIL,SIRILCE = @SIRILCE,SIRTEL = @SIRTEL,SIRFAKS = @SIRFAKS,SIRVERHESNO = @SIRVERHESNO
                        WHERE SIRID = @SIRID"
                        cmd.Parameters.Clear()
                        cmd.Parameters.AddWithValue("@SIRAD", txtFirmaAdi.Text.Trim)
                        cmd.Parameters.AddWithValue("@SIRADRES", txtFirmaAdres.Text.Trim)
                        cmd.Parameters.AddWithValue("@SIRIL", txtFirmaIl.Text.Trim)
                        cmd.Parameters.AddWithValue("@SIRILCE", txtFirmaIlce.Text.Trim)
                        cmd.Parameters.AddWithValue("@SIRTEL", txtFirmaTelefon.Text.Trim)
                        cmd.Parameters.AddWithValue("@SIRFAKS", txtFirmaFax.Text.Trim)
                        cmd.Parameters.AddWithValue("@SIRVERHESNO", txtFirmaVergiNo.Text.Trim)
                        ' SIRID is the key column for this table, filled from the same orgid that
                        ' chose the update path.
                        cmd.Parameters.AddWithValue("@SIRID", orgid)
                        cmd.ExecuteNonQuery()
                    End If
                    tran.Commit()
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Msg.Mesaj(Msg.Saved, False)
                    ' The company id is written back before YeniFirma and ListeFirma run.
                    txtFirmaId.Text = orgid
                    Bekle = False
                    YeniFirma()
                    ListeFirma()
                Catch ex As Exception
                    Try
                        tran.Rollback()
                    Catch exex As Exception
                    End Try
                    Msg.Hata(ex)
                End Try
            Else If tabName = tabBordro.Name Then
                ' The payroll-field page requires only the field name; the short name, type,
                ' coefficient, area and flag are taken as they stand.
                If txtBordroAlanAdi.Text.Trim = "" Then
                    Msg.Mesaj("Lütfen Alan Adı Giriniz ...", True)
                    txtBordroAlanAdi.Focus()
                    Exit Sub
                End If
                If Msg.Sor(Msg.AskSave, False) = DialogResult.OK Then
                Else
                    Exit Sub
                End If
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Baglan.Open()
                Dim cmd As New SqlClient.SqlCommand
                cmd.Connection = Baglan
                Dim tran As SqlClient.SqlTransaction
                tran = Baglan.BeginTransaction
                cmd.Transaction = tran
                Try
                    Dim orgid As Integer = If(txtBordroAlanId.Text.Trim = "", 0, txtBordroAlanId.Text.Trim)
                    If orgid = 0 Then
                        ' Six columns are inserted and the new identity is read back in the same
                        ' batch.
                        cmd.CommandText = $"
                        INSERT INTO {Islemler.IKName}..TIK_TANBORDRO
                        (ALANADI, KISAADI, ALANTURU, KATSAYI, ALAN, KISISELBORDRODAGOSTER)
                        VALUES (@ALANADI, @KISAADI, @ALANTURU, @KATSAYI, @ALAN, @KISISELBORDRODAGOSTER);
                        SELECT SCOPE_IDENTITY();"
                        cmd.Parameters.Clear()
                        cmd.Parameters.AddWithValue("@ALANADI", txtBordroAlanAdi.Text.Trim)
                        cmd.Parameters.AddWithValue("@KISAADI", txtBordroKisaAdi.Text.Trim)
                        ' EditValue is passed as its runtime object, and AddWithValue infers the
                        ' SQL type from it. If the value is Nothing, ADO.NET treats the parameter
                        ' as not supplied and the server raises an error, which leads to a
                        ' rollback.
                        cmd.Parameters.AddWithValue("@ALANTURU", cmbBordroAlanTuru.EditValue)
                        cmd.Parameters.AddWithValue("@KATSAYI", txtKatsayi.EditValue)
                        cmd.Parameters.AddWithValue("@ALAN", cmbAlan.Text.Trim)
                        ' The Checked Boolean is sent as a bit, so an unticked box stores 0 and a
                        ' ticked one stores 1.
                        cmd.Parameters.AddWithValue("@KISISELBORDRODAGOSTER", txtKisisel.Checked)
                        orgid = CInt(cmd.ExecuteScalar)
                    Else
                        ' The update writes the same six values as the insert and keys on ALANID.
                        cmd.CommandText = $"
                            UPDATE {Islemler.IKName}..TIK_TANBORDRO
                            SET ALANADI = @ALANADI,KISAADI = @KISAADI,ALANTURU = @ALANTURU,KATSAYI = @KATSAYI,ALAN = @ALAN, KISISELBORDRODAGOSTER = @KISISELBORDRODAGOSTER
                            WHERE ALANID = @ALANID"
                        cmd.Parameters.Clear()
                        cmd.Parameters.AddWithValue("@ALANADI", txtBordroAlanAdi.Text.Trim)
                        cmd.Parameters.AddWithValue("@KISAADI", txtBordroKisaAdi.Text.Trim)
                        cmd.Parameters.AddWithValue("@ALANTURU", cmbBordroAlanTuru.EditValue)
                        cmd.Parameters.AddWithValue("@KATSAYI", txtKatsayi.EditValue)
                        cmd.Parameters.AddWithValue("@ALAN", cmbAlan.Text.Trim)
                        cmd.Parameters.AddWithValue("@KISISELBORDRODAGOSTER", txtKisisel.Checked)
                        ' ALANID gets orgid, the value parsed from txtBordroAlanId.
                        cmd.Parameters.AddWithValue("@ALANID", orgid)
                        cmd.ExecuteNonQuery()
                    End If
                    tran.Commit()
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Msg.Mesaj(Msg.Saved, False)
                    ' The field id is written back, then YeniBordro and ListeBordro run.
                    txtBordroAlanId.Text = orgid
                    Bekle = False
                    YeniBordro()
                    ListeBordro()
                Catch ex As Exception
                    Try
                        tran.Rollback()
                    Catch exex As Exception
                    End Try
                    Msg.Hata(ex)
                End Try
            Else If tabName = tabDonem.Name Then
                ' The period page requires only the period name; the dates and the hour and day
                ' figures are read as given.
                If txtDonemAdi.Text.Trim = "" Then
                    Msg.Mesaj("Lütfen Dönem Adı Giriniz ...", True)
                    txtDonemAdi.Focus()
                    Exit Sub
                End If
                If Msg.Sor(Msg.AskSave, False) = DialogResult.OK Then
                Else
                    Exit Sub
                End If
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Baglan.Open()
                Dim cmd As New SqlClient.SqlCommand
                cmd.Connection = Baglan
                Dim tran As SqlClient.SqlTransaction
                tran = Baglan.BeginTransaction
                cmd.Transaction = tran
                Try
                    Dim orgid As Integer = If(txtDonemId.Text.Trim = "", 0, txtDonemId.Text.Trim)
                    If orgid = 0 Then
                        ' The ten columns in the column list line up one-to-one with the ten
                        ' parameters in VALUES.
                        cmd.CommandText = $"
                            INSERT INTO {Islemler.IKName}..TIK_TANDONEM
                            (ADI, GRUBU, BASTAR, BITTAR, CALISMAEKSIGISAAT, CALISMAEKSIGIGUN, CIKARILACAGIALAN, CALISMAFAZLALIGISAAT, CALISMAFAZLALIGIGUN, EKLENECEGIALAN)
                            VALUES (@ADI, @GRUBU, @BASTAR, @BITTAR, @CALISMAEKSIGISAAT, @CALISMAEKSIGIGUN, @CIKARILACAGIALAN, @CALISMAFAZLALIGISAAT, @CALISMAFAZLALIGIGUN, @EKLENECEGIALAN);
                            SELECT SCOPE_IDENTITY();"
                        cmd.Parameters.Clear()
                        cmd.Parameters.AddWithValue("@ADI", txtDonemAdi.Text.Trim)
                        cmd.Parameters.AddWithValue("@GRUBU", txtDonemGrubu.EditValue)
                        ' Each date EditValue is converted with CDate and then passed through
                        ' con.DateToSting, so the parameter holds whatever that call returns. A
                        ' value CDate cannot convert throws inside the inner Try and causes a
                        ' rollback.
                        cmd.Parameters.AddWithValue("@BASTAR", con.DateToSting(CDate(txtDonemBasTar.EditValue)))
                        cmd.Parameters.AddWithValue("@BITTAR", con.DateToSting(CDate(txtDonemBitTar.EditValue)))
                        ' The two hour fields are sent as trimmed text, while the day and field
                        ' values go as EditValue objects, so their parameter types differ.
                        cmd.Parameters.AddWithValue("@CALISMAEKSIGISAAT", txtDonemCalismaEksigi.Text.Trim)
                        cmd.Parameters.AddWithValue("@CALISMAEKSIGIGUN", txtDonemCalismaEksigiGun.EditValue)
                        cmd.Parameters.AddWithValue("@CIKARILACAGIALAN", txtDonemCikarilacagiAlan.EditValue)
                        cmd.Parameters.AddWithValue("@CALISMAFAZLALIGISAAT", txtDonemCalismaFazlaligi.Text.Trim)
                        cmd.Parameters.AddWithValue("@CALISMAFAZLALIGIGUN", txtDonemCalismaFazlaligiGun.EditValue)
                        cmd.Parameters.AddWithValue("@EKLENECEGIALAN", txtDonemEklenecegiAlan.EditValue)
                        orgid = CInt(cmd.ExecuteScalar)
                    Else
                        ' The update writes all ten period columns and keys on ID.
                        cmd.CommandText = $"UPDATE {Islemler.IKName}..TIK_TANDONEM
                            SET ADI = @ADI,GRUBU = @GRUBU,BASTAR = @BASTAR,BITTAR = @BITTAR,CALISMAEKSIGISAAT = @CALISMAEKSIGISAAT,CALISMAEKSIGIGUN = @CALISMAEKSIGIGUN,
                            CIKARILACAGIALAN = @CIKARILACAGIALAN,CALISMAFAZLALIGISAAT = @CALISMAFAZLALIGISAAT,CALISMAFAZLALIGIGUN = @CALISMAFAZLALIGIGUN,EKLENECEGIALAN = @EKLENECEGIALAN
                            WHERE ID = @ID"
                        cmd.Parameters.Clear()
                        cmd.Parameters.AddWithValue("@ADI", txtDonemAdi.Text.Trim)
                        cmd.Parameters.AddWithValue("@GRUBU", txtDonemGrubu.EditValue)
                        cmd.Parameters.AddWithValue("@BASTAR", con.DateToSting(CDate(txtDonemBasTar.EditValue)))
                        cmd.Parameters.AddWithValue("@BITTAR", con.DateToSting(CDate(txtDonemBitTar.EditValue)))
                        cmd.Parameters.AddWithValue("@CALISMAEKSIGISAAT", txtDonemCalismaEksigi.Text.Trim)
                        cmd.Parameters.AddWithValue("@CALISMAEKSIGIGUN", txtDonemCalismaEksigiGun.EditValue)
                        cmd.Parameters.AddWithValue("@CIKARILACAGIALAN", txtDonemCikarilacagiAlan.EditValue)
                        cmd.Parameters.AddWithValue("@CALISMAFAZLALIGISAAT", txtDonemCalismaFazlaligi.Text.Trim)
                        cmd.Parameters.AddWithValue("@CALISMAFAZLALIGIGUN", txtDonemCalismaFazlaligiGun.EditValue)
                        cmd.Parameters.AddWithValue("@EKLENECEGIALAN", txtDonemEklenecegiAlan.EditValue)
                        cmd.Parameters.AddWithValue("@ID", orgid)
                        cmd.ExecuteNonQuery()
                    End If
                    tran.Commit()
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Msg.Mesaj(Msg.Saved, False)
                    ' The period id is written back, then YeniDonem and ListeDonem run.
                    txtDonemId.Text = orgid
                    Bekle = False
                    YeniDonem()
                    ListeDonem()
                Catch ex As Exception
                    Try
                        tran.Rollback()
                    Catch exex As Exception
                    End Try
                    Msg.Hata(ex)
                End Try
            Else If tabName = tabKesintiKazanc.Name Then
                ' The required field is txtKesintiTuru, which feeds the TUR column on both insert
                ' and update.
                If txtKesintiTuru.Text.Trim = "" Then
                    Msg.Mesaj("Lütfen Kesinti Adı Giriniz ...", True)
                    txtKesintiTuru.Focus()
                    Exit Sub
                End If
                If Msg.Sor(Msg.AskSave, False) = DialogResult.OK Then
                Else
                    Exit Sub
                End If
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Baglan.Open()
                Dim cmd As New SqlClient.SqlCommand
                cmd.Connection = Baglan
                Dim tran As SqlClient.SqlTransaction
                tran = Baglan.BeginTransaction
                cmd.Transaction = tran
                Try
                    Dim orgid As Integer = If(txtKesintiId.Text.Trim = "", 0, txtKesintiId.Text.Trim)
                    If orgid = 0 Then
                        ' The deduction or earnings row holds two columns; its identity comes back
                        ' from the same batch.
                        cmd.CommandText = $"
                            INSERT INTO {Islemler.IKName}..TIK_TANKESINTIKAZANC
                            (TUR, HESDIKKATEAL) VALUES (@TUR, @HESDIKKATEAL);
                            SELECT SCOPE_IDENTITY();"
                        cmd.Parameters.Clear()
                        cmd.Parameters.AddWithValue("@TUR", txtKesintiTuru.Text.Trim)
                        ' chkHesaplamaDikkat.Checked is sent as a Boolean, which maps to a bit
                        ' column value of 0 or 1.
                        cmd.Parameters.AddWithValue("@HESDIKKATEAL", chkHesaplamaDikkat.Checked)
                        orgid = CInt(cmd.ExecuteScalar)
                    Else
                        cmd.CommandText = $"
                        UPDATE {Islemler.IKName}..TIK_TANKESINTIKAZANC
                        SET TUR = @TUR,HESDIKKATEAL = @HESDIKKATEAL WHERE ID = @ID"
                        cmd.Parameters.Clear()
                        cmd.Parameters.AddWithValue("@TUR", txtKesintiTuru.Text.Trim)
                        cmd.Parameters.AddWithValue("@HESDIKKATEAL", chkHesaplamaDikkat.Checked)
                        cmd.Parameters.AddWithValue("@ID", orgid)
                        cmd.ExecuteNonQuery()
                    End If
                    tran.Commit()
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Msg.Mesaj(Msg.Saved, False)
                    ' The deduction id is written back, then YeniKesinti and ListeKesinti run.
                    txtKesintiId.Text = orgid
                    Bekle = False
                    YeniKesinti()
                    ListeKesinti()
                Catch ex As Exception
                    Try
                        tran.Rollback()
                    Catch exex As Exception
                    End Try
                    Msg.Hata(ex)
                End Try
            Else If tabName = tabTatiller.Name Then
                ' The holiday page requires only the holiday name; the other five values are taken
                ' as they stand.
                If txtTatilAdi.Text.Trim = "" Then
                    Msg.Mesaj("Lütfen Tatil Adı Giriniz ...", True)
                    txtTatilAdi.Focus()
                    Exit Sub
                End If
                If Msg.Sor(Msg.AskSave, False) = DialogResult.OK Then
                Else
                    Exit Sub
                End If
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Baglan.Open()
                Dim cmd As New SqlClient.SqlCommand
                cmd.Connection = Baglan
                Dim tran As SqlClient.SqlTransaction
                tran = Baglan.BeginTransaction
                cmd.Transaction = tran
                Try
                    Dim orgid As Integer = If(txtTatilId.Text.Trim = "", 0, txtTatilId.Text.Trim)
                    If orgid = 0 Then
                        ' Six columns are inserted, and SCOPE_IDENTITY returns the new ID.
                        cmd.CommandText = $"
                            INSERT INTO {Islemler.IKName}..TIK_TANTATIL(ADI, KISAADI, HAKEDILENSURE, EKBORDROALANI, EKLENECEKGUN, CALHESAPTUR)
                            VALUES (@ADI, @KISAADI, @HAKEDILENSURE, @EKBORDROALANI, @EKLENECEKGUN, @CALHESAPTUR);
                            SELECT SCOPE_IDENTITY();"
                        cmd.Parameters.Clear()
                        cmd.Parameters.AddWithValue("@ADI", txtTatilAdi.Text.Trim)
                        cmd.Parameters.AddWithValue("@KISAADI", txtTatilKisaAdi.Text.Trim)
                        cmd.Parameters.AddWithValue("@HAKEDILENSURE", txtTatilHakedilenSure.EditValue)
                        cmd.Parameters.AddWithValue("@EKBORDROALANI", txtTatilBordroAlani.EditValue)
                        cmd.Parameters.AddWithValue("@EKLENECEKGUN", txtTatilCalismaGun.EditValue)
                        ' CALHESAPTUR stores the radio group's zero-based position, not a label,
                        ' so reordering the radio items changes what existing stored values mean.
                        cmd.Parameters.AddWithValue("@CALHESAPTUR", radioCalismaHesaplamaTuru.SelectedIndex)
                        orgid = CInt(cmd.ExecuteScalar)
                    Else
                        ' The update rewrites the six holiday columns for the row with this ID.
                        cmd.CommandText = $"UPDATE {Islemler.IKName}..TIK_TANTATIL
                            SET ADI = @ADI,KISAADI = @KISAADI,HAKEDILENSURE = @HAKEDILENSURE,EKBORDROALANI = @EKBORDROALANI,EKLENECEKGUN = @EKLENECEKGUN,CALHESAPTUR = @CALHESAPTUR
                            WHERE ID = @ID"
                        cmd.Parameters.Clear()
                        cmd.Parameters.AddWithValue("@ADI", txtTatilAdi.Text.Trim)
                        cmd.Parameters.AddWithValue("@KISAADI", txtTatilKisaAdi.Text.Trim)
                        cmd.Parameters.AddWithValue("@HAKEDILENSURE", txtTatilHakedilenSure.EditValue)
                        cmd.Parameters.AddWithValue("@EKBORDROALANI", txtTatilBordroAlani.EditValue)
                        cmd.Parameters.AddWithValue("@EKLENECEKGUN", txtTatilCalismaGun.EditValue)
                        cmd.Parameters.AddWithValue("@CALHESAPTUR", radioCalismaHesaplamaTuru.SelectedIndex)
                        cmd.Parameters.AddWithValue("@ID", orgid)
                        cmd.ExecuteNonQuery()
                    End If
                    tran.Commit()
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Msg.Mesaj(Msg.Saved, False)
                    ' The holiday id is written back, then YeniTatil and ListeTatil run.
                    txtTatilId.Text = orgid
                    Bekle = False
                    YeniTatil()
                    ListeTatil()
                Catch ex As Exception
                    Try
                        tran.Rollback()
                    Catch exex As Exception
                    End Try
                    Msg.Hata(ex)
                End Try
            End If
        Catch ex As Exception
            ' Only errors raised outside the inner Try blocks arrive here, so no rollback is
            ' attempted; an error from an inner block has already been shown by its own Catch.
            Msg.Hata(ex)
        End Try
    End Sub

#End Region

End Class
