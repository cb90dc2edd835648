' Shows a monthly attendance summary per employee from the HR database in a banded grid. The
' constructor fills the personnel lookup, restores the saved grid layout and then loads the branch
' lookup. A toolbar button runs GetirPuantaj, which takes the month from txtay and the year from
' txtyil. Every loader shares the single connection Baglan, closing it if open and reopening it
' before its query, and reports errors through Msg.Hata.
Imports System.Data.SqlClient
Imports ObredexCommon
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Editors.SQL
Imports ObredexCommon.Obredex.Views


Public Class FrmPuantaj
    ''' <summary>
    ''' Built from the connection string of Islemler.Command.Connection. The form owns this
    ''' connection, which is separate from that command's own connection object.
    ''' </summary>
    Public Baglan As New SqlClient.SqlConnection(Islemler.Command.Connection.ConnectionString)
    Public Msg As New Messages(Islemler.ApplicationName)

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        Dim Gridview As New Grid(BandedGridView1)
        Gridview.Indicator(50)
        Try


            ' Baglan is shared by every loader on this form, so it is closed first to make Open()
            ' succeed.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim Command As New SqlClient.SqlCommand
            Command.Connection = Baglan
            ' The displayed name joins first name and surname with a space. Islemler.IKName
            ' prefixes the table with its database name, and NOLOCK reads without taking shared
            ' locks.
            Command.CommandText = "select PERPKNO,PERADI + ' ' + PERSOYAD AS ADI from " + Islemler.IKName + "..TIK_PERSONEL WITH(NOLOCK)"

            Dim Data As New SqlClient.SqlDataAdapter(Command)
            Dim Table As New DataTable
            Data.Fill(Table)

            ' The lookup shows ADI while storing PERPKNO.
            secPersonel.DataSource = Table
            secPersonel.ValueMember = "PERPKNO"
            secPersonel.DisplayMember = "ADI"


            If Baglan.State = ConnectionState.Open Then Baglan.Close()

            ' Layout storage is keyed by Islemler.LayoutPath and Islemler.KulKod, and the view is
            ' registered under this form's Name.
            Dim SaveLayout As New SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
            SaveLayout.EventObject(BandedGridView1, Me.Name)

            ' Runs after Baglan is closed above, and reopens the connection itself.
            SubeGetir()

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub txtay_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles txtay.ItemClick

    End Sub


    ''' <summary>
    ''' Loads one row per employee with the month's summed day counts and durations, each in minutes
    ''' and in several text forms, and binds the rows to the grid.
    ''' </summary>
    Public Sub GetirPuantaj()
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim Command As New SqlClient.SqlCommand
            Command.Connection = Baglan
            ' The inner query groups the month's TIK_PUANTAJ rows by PKNO. Each duration column is
            ' "HH:MM" text: characters 1–2 are hours and 4–5 are minutes, and empty parts count as
            ' 0. For example, rows "08:30" and "07:45" give 15*60 + 75 = 975 minutes. The outer
            ' CONCAT columns turn minutes back into "H:M" without zero padding (975 → "16:15", 965
            ' → "16:5"). The DATEADD/108 columns give hh:mm:ss but wrap at 24 hours (1500 minutes
            ' → "01:00:00"). The LEFT JOIN keeps employees who have no TIK_PERSONEL row, and SUBE
            ' is NULL for them.
            Command.CommandText = "SELECT ss.*, 
    tp.PERCALISTIGISUBE AS SUBE,
(FAZLAMESAIDK - MAZERETDK)-DEVAMSIZLIKDK AS FAZLAMESAISONUC,
	GUN-RAPOR  as CALISILANGUN,
	(FAZLAMESAIDK - MAZERETDK)-DEVAMSIZLIKDK AS FAZLAMESAISONUC,
            	GUN-RAPOR  as CALISILANGUN,
            	FLOOR(CALISMASURESITOPLAMDK / 60) AS CALISMASURESAAT,
            	(FAZLAMESAIDK - MAZERETDK - DEVAMSIZLIKDK) AS FAZLAMESAISONUC,
            	FLOOR((FAZLAMESAIDK-MAZERETDK)-DEVAMSIZLIKDK) / 60 AS FAZLAMESAISONUCSAAT,
            	 (FAZLAMESAIDK - MAZERETDK - DEVAMSIZLIKDK) % 60 AS FAZLAMESAISONUCDAKIKA,
	 CONCAT(FLOOR((CALISMASURESITOPLAMDK) / 60), ':', (CALISMASURESITOPLAMDK) % 60) AS CALISMASURE,
	 CONCAT(FLOOR((FAZLAMESAIDK-MAZERETDK)-DEVAMSIZLIKDK) / 60, ':', (FAZLAMESAIDK - MAZERETDK - DEVAMSIZLIKDK) % 60) AS FAZLAMESAISONUCSURE,
	 CONCAT(FLOOR((FAZLAMESAIDK) / 60), ':', (FAZLAMESAIDK) % 60) AS FAZLAMESAISURE,
	 CONCAT(FLOOR((PAZARMESAIDK) / 60), ':', (PAZARMESAIDK) % 60) AS PAZARMESAISURE,
	 CONCAT(FLOOR((RESMITATILDK) / 60), ':', (RESMITATILDK) % 60) AS RESMITATILSURE,
	 CONCAT(FLOOR((YILLIKIZINDK) / 60), ':', (YILLIKIZINDK) % 60) AS YILLIKIZINSURE,
     CONCAT(FLOOR((EKSIKSAATDK) / 60), ':', (EKSIKSAATDK) % 60) AS EKSIKSAATSURE,
	 CONCAT(FLOOR((MAZERETDK) / 60), ':', (MAZERETDK) % 60) AS MAZERETSURE,
	 CONCAT(FLOOR((DEVAMSIZLIKDK) / 60), ':', (DEVAMSIZLIKDK) % 60) AS DEVAMSIZLIKSURE,
	

 CONVERT(VARCHAR, DATEADD(MINUTE, CALISMASURESITOPLAMDK, 0), 108) AS CALISMASURESIGUN,
                  CONVERT(VARCHAR, DATEADD(MINUTE, PAZARMESAIDK, 0), 108) AS PAZARMESAISAAT,
            				    CONVERT(VARCHAR, DATEADD(MINUTE, EKSIKSAATDK, 0), 108) AS EKSIKSAAT,
                   CONVERT(VARCHAR, DATEADD(MINUTE, FAZLAMESAIDK, 0), 108) AS FAZLAMESAISAAT,
                   CONVERT(VARCHAR, DATEADD(MINUTE, RESMITATILDK, 0), 108) AS RESMITATILSAAT,
            	   CONVERT(VARCHAR, DATEADD(MINUTE, YILLIKIZINDK, 0), 108) AS YILLIKIZINSAAT,
            	    --CONVERT(VARCHAR, DATEADD(ms, (((FAZLAMESAIDK - MAZERETDK)-DEVAMSIZLIKDK) * 1000), 0), 108) AS FAZLAMESAISONUCSAAT,
            	    CONVERT(VARCHAR, DATEADD(MINUTE, MAZERETDK, 0), 108) AS MAZERETSAAT,
            		 --CONVERT(VARCHAR, DATEADD(ms, ((RAPORDK) * 1000), 0), 108) AS RAPORSAAT,
            		  CONVERT(VARCHAR, DATEADD(MINUTE, DEVAMSIZLIKDK, 0), 108) AS DEVAMSIZLIKSAAT

FROM (
    SELECT PKNO,
            SUM(GUN) AS GUN,
     
		   SUM (RAPOR) AS RAPOR,
            	   SUM(CASE WHEN SUBSTRING(EKSIKSAAT, 1, 2) = '' THEN 0 ELSE SUBSTRING(EKSIKSAAT, 1, 2) END) * 60 +
           SUM(CASE WHEN SUBSTRING(EKSIKSAAT, 4, 2) = '' THEN 0 ELSE SUBSTRING(EKSIKSAAT, 4, 2) END) AS EKSIKSAATDK,
		   SUM(CASE WHEN SUBSTRING(CALISMASURESI, 1, 2) = '' THEN 0 ELSE SUBSTRING(CALISMASURESI, 1, 2) END) * 60 +
           SUM(CASE WHEN SUBSTRING(CALISMASURESI, 4, 2) = '' THEN 0 ELSE SUBSTRING(CALISMASURESI, 4, 2) END) AS CALISMASURESITOPLAMDK,
           SUM(CASE WHEN SUBSTRING(PAZARMESAI, 1, 2) = '' THEN 0 ELSE SUBSTRING(PAZARMESAI, 1, 2) END) * 60 +
           SUM(CASE WHEN SUBSTRING(PAZARMESAI, 4, 2) = '' THEN 0 ELSE SUBSTRING(PAZARMESAI, 4, 2) END) AS PAZARMESAIDK,
		   SUM(CASE WHEN SUBSTRING(FAZLAMESAI, 1, 2) = '' THEN 0 ELSE SUBSTRING(FAZLAMESAI, 1, 2) END) * 60 +
           SUM(CASE WHEN SUBSTRING(FAZLAMESAI, 4, 2) = '' THEN 0 ELSE SUBSTRING(FAZLAMESAI, 4, 2) END) AS FAZLAMESAIDK,
           SUM(CASE WHEN SUBSTRING(RESMITATIL, 1, 2) = '' THEN 0 ELSE SUBSTRING(RESMITATIL, 1, 2) END) * 60 +
           SUM(CASE WHEN SUBSTRING(RESMITATIL, 4, 2) = '' THEN 0 ELSE SUBSTRING(RESMITATIL, 4, 2) END) AS RESMITATILDK,
		   SUM(CASE WHEN SUBSTRING(YILLIKIZIN, 1, 2) = '' THEN 0 ELSE SUBSTRING(YILLIKIZIN, 1, 2) END) * 60 +
           SUM(CASE WHEN SUBSTRING(YILLIKIZIN, 4, 2) = '' THEN 0 ELSE SUBSTRING(YILLIKIZIN, 4, 2) END) AS YILLIKIZINDK,
		   SUM(CASE WHEN SUBSTRING(MAZERET, 1, 2) = '' THEN 0 ELSE SUBSTRING(MAZERET, 1, 2) END) * 60 +
           SUM(CASE WHEN SUBSTRING(MAZERET, 4, 2) = '' THEN 0 ELSE SUBSTRING(MAZERET, 4, 2) END) AS MAZERETDK,
		   --SUM(CASE WHEN SUBSTRING(RAPOR, 1, 2) = '' THEN 0 ELSE SUBSTRING(RAPOR, 1, 2) END) * 60 +
           --SUM(CASE WHEN SUBSTRING(RAPOR, 4, 2) = '' THEN 0 ELSE SUBSTRING(RAPOR, 4, 2) END) AS RAPORDK,
		   SUM(CASE WHEN SUBSTRING(DEVAMSIZLIK, 1, 2) = '' THEN 0 ELSE SUBSTRING(DEVAMSIZLIK, 1, 2) END) * 60 +
           SUM(CASE WHEN SUBSTRING(DEVAMSIZLIK, 4, 2) = '' THEN 0 ELSE SUBSTRING(DEVAMSIZLIK, 4, 2) END) AS DEVAMSIZLIKDK
 FROM  " + Islemler.IKName + "..TIK_PUANTAJ WITH (NOLOCK)
                    WHERE MONTH(TARIH) = @AY AND YEAR(TARIH) = @YIL GROUP BY PKNO
                   ) ss
LEFT JOIN " + Islemler.IKName + "..TIK_PERSONEL tp ON ss.PKNO = tp.PERPKNO;"
            ' Only the month of txtay and the year of txtyil are used. An EditValue that cannot
            ' convert to Date throws here, and the Catch below reports it.
            Command.Parameters.AddWithValue("@AY", CType(txtay.EditValue, Date).Month)
            Command.Parameters.AddWithValue("@YIL", CType(txtyil.EditValue, Date).Year)

            Dim Data As New SqlClient.SqlDataAdapter(Command)
            Dim Table As New DataTable
            Data.Fill(Table)

            ' Each load replaces the grid's previous table instead of merging into it.
            GridControl1.DataSource = Table
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Fills the branch lookup from TIK_TANSIRKET with SIRID as the value and SIRAD as the text.
    ''' The condition SIRDURUM &lt;&gt; '' excludes both empty and NULL statuses, because a
    ''' comparison with NULL is never true.
    ''' </summary>
    Public Sub SubeGetir()
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim Command As New SqlClient.SqlCommand
            Command.Connection = Baglan
            Command.CommandText = "select SIRID,SIRAD  FROM " + Islemler.IKName + "..TIK_TANSIRKET WITH(NOLOCK) WHERE SIRDURUM <> ''"


            Dim Data As New SqlClient.SqlDataAdapter(Command)
            Dim Table As New DataTable
            Data.Fill(Table)

            secSube.DataSource = Table
            secSube.ValueMember = "SIRID"
            secSube.DisplayMember = "SIRAD"

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Loads the attendance for the selected month and year. GetirPuantaj already catches its own
    ''' errors, so this Try only covers the call itself.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Try
            GetirPuantaj()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try


    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Try
            ' Exports what BandedGridView1 currently shows under the title "Puantaj Listesi". The
            ' dialog is modal, so Dispose runs only after the user closes it.
            Dim Export As New ObredexForms.FrmExport(BandedGridView1, "Puantaj Listesi")
            Export.ShowDialog()
            Export.Dispose()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub

    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        Try
            ' Any exception raised while closing the form is ignored.
            Me.Close()
        Catch ex As Exception

        End Try

    End Sub
End Class
