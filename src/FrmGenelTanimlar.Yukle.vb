' Fills this form's lookup lists, restores saved layouts for ten grid views, and applies the same
' list settings to each of them. The load handler works in three steps inside one Try block, so an
' error in any step is reported through the shared message helper. The form also keeps a
' connection built from the common connection string, the message helper and a converter. The
' close button shuts the form and ignores any exception.
Imports ObredexCommon.Islemler
Imports ObredexCommon.Obredex.Convert
Imports ObredexCommon.Obredex.Views
Imports ObredexCommon.Obredex.Utils
Imports ObredexCommon.Obredex.Editors
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports System.Data.SqlClient
Imports ObredexCommon.Obredex.ModulRapor
Imports DevExpress.XtraGrid.Editors
Imports DevExpress.XtraEditors.Repository

Partial Public Class FrmGenelTanimlar
    Inherits XtraForm

    ''' <summary>
    ''' Built from the shared command connection string when the form is created; nothing here opens
    ''' it.
    ''' </summary>
    Dim Baglan As New SqlConnection(ObredexCommon.Islemler.Command.Connection.ConnectionString)
    ''' <summary>
    ''' Tied to ApplicationName; Load passes every caught exception to its Hata method for display.
    ''' </summary>
    Private Msg As New ObredexCommon.Obredex.Editors.Messages(ApplicationName)
    Private Bekle As Boolean = False
    Dim con As New ObredexCommon.Obredex.Convert()

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Runs once when the form loads. It fills the lists first, then restores each grid's saved
    ''' layout, then applies the shared list settings. Any exception is shown, and a failure in one
    ''' step leaves every later step in this block undone.
    ''' </summary>
    Private Sub FrmGenelTanimlar_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try

            Call GetirCalismaGrup()
            Call GetirBordro()

            ' Each view is registered with the form's Name, and the SaveRestore object is built
            ' with LayoutPath and KulKod, so saved layouts are told apart by all three values.
            Dim SaveRestore As SaveRestore = New SaveRestore(LayoutPath, KulKod)
            SaveRestore.EventObject(GridViewDepartman, Me.Name)
            SaveRestore.EventObject(GridViewAltDepartman, Me.Name)
            SaveRestore.EventObject(GridViewGorevler, Me.Name)
            SaveRestore.EventObject(GridViewServisler, Me.Name)
            SaveRestore.EventObject(GridViewDurumlar, Me.Name)
            SaveRestore.EventObject(GridViewFirma, Me.Name)
            SaveRestore.EventObject(GridViewBordro, Me.Name)
            SaveRestore.EventObject(GridViewDonem, Me.Name)
            SaveRestore.EventObject(GridViewKesinti, Me.Name)
            SaveRestore.EventObject(GridViewTatil, Me.Name)


            ' All ten views get ListeAyar(50, True) with identical arguments, so every list on the
            ' form behaves the same way.
            Dim V1 As New ObredexCommon.Obredex.Views.Grid(GridViewDepartman)
            V1.ListeAyar(50, True)
            Dim V1A As New ObredexCommon.Obredex.Views.Grid(GridViewAltDepartman)
            V1A.ListeAyar(50, True)
            Dim V2 As New ObredexCommon.Obredex.Views.Grid(GridViewGorevler)
            V2.ListeAyar(50, True)
            Dim V3 As New ObredexCommon.Obredex.Views.Grid(GridViewServisler)
            V3.ListeAyar(50, True)
            Dim V4 As New ObredexCommon.Obredex.Views.Grid(GridViewDurumlar)
            V4.ListeAyar(50, True)
            Dim V5 As New ObredexCommon.Obredex.Views.Grid(GridViewFirma)
            V5.ListeAyar(50, True)
            Dim V6 As New ObredexCommon.Obredex.Views.Grid(GridViewBordro)
            V6.ListeAyar(50, True)
            Dim V7 As New ObredexCommon.Obredex.Views.Grid(GridViewDonem)
            V7.ListeAyar(50, True)
            Dim V8 As New ObredexCommon.Obredex.Views.Grid(GridViewKesinti)
            V8.ListeAyar(50, True)
            Dim V9 As New ObredexCommon.Obredex.Views.Grid(GridViewTatil)
            V9.ListeAyar(50, True)

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnKapat_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKapat.ItemClick
        ' Any exception raised while closing is caught and dropped, so the click never shows an
        ' error.
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub
End Class
