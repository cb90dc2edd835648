Namespace Obredex.Editors
    ''' <summary>
    ''' The screens' message boxes, with the application's name as caption. The Boolean of Mesaj and
    ''' Sor picks the warning icon.
    ''' </summary>
    Public Class Messages
        ''' <summary>
        ''' The five prompt texts are instance fields. Callers pass them to Sor or Mesaj, for
        ''' example AskSave to Sor and Saved to Mesaj.
        ''' </summary>
        Public ReadOnly AskSave As String = "Kaydetmek istediğinize emin misiniz?"
        Public ReadOnly AskDelete As String = "Silmek istediğinize emin misiniz?"
        Public ReadOnly AskClose As String = "Kaydedilmemiş değişiklikler var. Kapatmak istediğinize emin misiniz?"
        Public ReadOnly Saved As String = "Kayıt kaydedildi."
        Public ReadOnly Deleted As String = "Kayıt silindi."
        Private ReadOnly Baslik As String

        ''' <summary>
        ''' The caption is fixed when the object is built, and every box this instance shows uses
        ''' it.
        ''' </summary>
        Public Sub New(applicationName As String)
            Baslik = applicationName
        End Sub

        Public Sub Mesaj(metin As String, uyari As Boolean)
            MessageBox.Show(metin, Baslik, MessageBoxButtons.OK, If(uyari, MessageBoxIcon.Warning, MessageBoxIcon.Information))
        End Sub

        ''' <summary>
        ''' Sor offers OK and Cancel. Esc or the close box also returns Cancel, so callers that go
        ''' on only with OK treat that as a no. When not a warning it shows the question icon, where
        ''' Mesaj shows information.
        ''' </summary>
        Public Function Sor(soru As String, uyari As Boolean) As DialogResult
            Return MessageBox.Show(soru, Baslik, MessageBoxButtons.OKCancel, If(uyari, MessageBoxIcon.Warning, MessageBoxIcon.Question))
        End Function

        ''' <summary>
        ''' Only the exception's Message is shown, not its type or stack.
        ''' </summary>
        Public Sub Hata(ex As Exception)
            MessageBox.Show(ex.Message, Baslik, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Sub
    End Class
End Namespace
