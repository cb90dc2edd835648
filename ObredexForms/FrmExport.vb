Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports MiniExcelLibs

''' <summary>
''' The export dialog of the lists: writes the view's visible columns and rows, as the list shows
''' them, to the .xlsx file the user picks.
''' </summary>
Public Class FrmExport
    Inherits Form

    ''' <summary>
    ''' The view is read when Kaydet runs, so the export follows the list's columns and rows as they
    ''' are at that moment.
    ''' </summary>
    Private ReadOnly View As GridView
    Private ReadOnly txtDosya As New TextBox With {.Name = "txtDosya", .Location = New Point(60, 15), .Width = 330}

    Public Sub New(view As GridView, baslik As String)
        Me.View = view
        Text = baslik
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterScreen
        MinimizeBox = False
        MaximizeBox = False
        ClientSize = New Size(440, 90)
        ' The suggested file is named after the dialog's caption and placed in the user's
        ' Documents folder. The user can type over it or pick another with the button.
        txtDosya.Text = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), baslik & ".xlsx")
        Dim btnSec As New Button With {.Name = "btnSec", .Text = "...", .Location = New Point(395, 14), .Width = 35}
        Dim btnKaydet As New Button With {.Name = "btnKaydet", .Text = "Dışa Ver", .Location = New Point(250, 52), .Width = 85}
        ' Its Cancel result closes the modal dialog without a handler. CancelButton makes Esc do
        ' the same, and AcceptButton makes Enter run Kaydet.
        Dim btnKapat As New Button With {.Name = "btnKapat", .Text = "Kapat", .Location = New Point(345, 52), .Width = 85, .DialogResult = DialogResult.Cancel}
        AddHandler btnSec.Click, AddressOf Sec
        AddHandler btnKaydet.Click, AddressOf Kaydet
        Controls.AddRange(New Control() {New Label With {.Text = "Dosya", .Location = New Point(10, 18), .AutoSize = True}, txtDosya, btnSec, btnKaydet, btnKapat})
        AcceptButton = btnKaydet
        CancelButton = btnKapat
    End Sub

    Private Sub Sec(sender As Object, e As EventArgs)
        ' The dialog opens on the current path. Cancelling it leaves the text box unchanged.
        Using dialog As New SaveFileDialog With {.Filter = "Xlsx Dosyaları|*.xlsx", .FileName = txtDosya.Text}
            If dialog.ShowDialog(Me) = DialogResult.OK Then txtDosya.Text = dialog.FileName
        End Using
    End Sub

    Private Sub Kaydet(sender As Object, e As EventArgs)
        Try
            ' One list of visible columns, in display order, drives both the headers and each
            ' row's cells, so the cells match the table's columns by position.
            Dim kolonlar = View.VisibleColumns.ToList()
            Dim tablo As New DataTable
            For Each kolon In kolonlar
                ' A banded list's column is named after its band too, as the list shows it under the band.
                Dim bant = TryCast(kolon, BandedGridColumn)?.OwnerBand
                ' For example, band "Adres" and column "İl" give the header "Adres İl". A column
                ' with no band keeps its caption alone.
                Dim baslik As String = If(bant Is Nothing, "", bant.Caption & " ") & kolon.GetCaption()
                Dim ad As String = baslik
                ' DataTable column names must be unique, so repeats get a number: two "Adi"
                ' columns become "Adi" and "Adi 2", and a third becomes "Adi 3".
                Dim sira As Integer = 1
                While tablo.Columns.Contains(ad)
                    sira += 1
                    ad = baslik & " " & sira
                End While
                tablo.Columns.Add(ad)
            Next
            For i As Integer = 0 To View.DataRowCount - 1
                Dim satir As Integer = i
                ' Cells take the display text, so numbers and dates are written as formatted text
                ' rather than typed values.
                tablo.Rows.Add(kolonlar.Select(Function(k) CObj(View.GetRowCellDisplayText(satir, k))).ToArray())
            Next
            ' An existing file is replaced without asking. Any failure, such as a locked file or a
            ' bad path, goes to the Catch, and the dialog stays open.
            MiniExcel.SaveAs(txtDosya.Text, tablo, overwriteFile:=True)
            MessageBox.Show("Liste dışa verildi: " & txtDosya.Text, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
