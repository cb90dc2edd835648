Imports DevExpress.XtraGrid.Views.Grid

Namespace Obredex.Editors
    ''' <summary>
    ''' Keeps a grid's layout per user, form and view: one XML file under the layout folder,
    ''' restored now and saved when the form closes.
    ''' </summary>
    Public Class SaveRestore
        Private ReadOnly Klasor As String
        Private ReadOnly Kullanici As String

        Public Sub New(layoutPath As String, userCode As String)
            Klasor = layoutPath
            Kullanici = userCode
        End Sub

        Public Sub EventObject(view As GridView, formName As String)
            Dim dosya As String = IO.Path.Combine(Klasor, Kullanici & "_" & formName & "_" & view.Name & ".xml")
            If IO.File.Exists(dosya) Then view.RestoreLayoutFromXml(dosya)
            AddHandler view.GridControl.FindForm().FormClosing,
                Sub()
                    IO.Directory.CreateDirectory(Klasor)
                    view.SaveLayoutToXml(dosya)
                End Sub
        End Sub
    End Class
End Namespace
