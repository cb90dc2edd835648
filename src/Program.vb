Imports ObredexCommon

''' <summary>
''' The start: SelleRen.exe FORMNAME opens that form, as the larger program's menu would.
''' </summary>
Public Module Program

    <STAThread>
    Public Sub Main(args As String())
        Application.EnableVisualStyles()
        Application.Run(FormAc(If(args.Length > 0, args(0), "FrmGenelTanimlar")))
    End Sub

    ''' <summary>
    ''' Sets Islemler from My.Settings, creates the named form and calls its Yeni() where it has
    ''' one, which fills the form's lists.
    ''' </summary>
    Public Function FormAc(formAdi As String) As Form
        Islemler.Command = New SqlClient.SqlCommand With {.Connection = New SqlClient.SqlConnection(My.Settings.Baglanti)}
        Islemler.IKName = My.Settings.IKName
        Islemler.KulKod = My.Settings.KulKod
        Islemler.LayoutPath = My.Settings.LayoutPath
        Islemler.ApplicationName = My.Application.Info.Title
        Dim form As Form = Activator.CreateInstance(Type.GetType("SelleRen." & formAdi, True))
        Dim yeni = form.GetType().GetMethod("Yeni", Type.EmptyTypes)
        If yeni IsNot Nothing Then yeni.Invoke(form, Nothing)
        Return form
    End Function
End Module
