''' <summary>
''' Opens FrmCalismaBilgileri through FormAc, then checks that the form shown has that type, is
''' visible, and already has data bound to GridControl1.
''' </summary>
Public Class BaslangicTests
    <Fact>
    Public Sub Start_opens_the_named_form_with_its_lists_filled()
        Dim form = FormAc("FrmCalismaBilgileri")
        Try
            Assert.Equal("FrmCalismaBilgileri", form.GetType().Name)
            Assert.True(form.Visible)
            Assert.NotNull(Bul(Of DevExpress.XtraGrid.GridControl)(form, "GridControl1").DataSource)
        Finally
            form.Close()
        End Try
    End Sub
End Class
