''' <summary>
''' What the whole program shares: the command on the program's connection (set by the start),
''' the HR database name, the user's code, where grid layouts are kept and the application's name.
''' </summary>
Public Module Islemler
    Public Command As SqlClient.SqlCommand
    Public IKName As String
    Public KulKod As String
    Public LayoutPath As String
    Public ApplicationName As String
End Module
