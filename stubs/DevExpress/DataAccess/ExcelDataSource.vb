' Stands in for DevExpress.DataAccess.Excel: an .xlsx worksheet read with MiniExcel into rows typed by a schema.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports MiniExcelLibs

Namespace DevExpress.DataAccess.Excel
    Public Class FieldInfo
        Public Property Name As String = ""
        ''' <summary>The header of the worksheet column (Name when empty).</summary>
        Public Property OriginalName As String = ""
        Public Property Type As Type = GetType(String)
    End Class

    Public Class ExcelWorksheetSettings
        Public Property WorksheetName As String
        Public Property WorksheetIndex As Integer?
        Public Property CellRange As String
    End Class

    Public Class ExcelSourceOptions
        Public Property ImportSettings As ExcelWorksheetSettings

        Public Sub New()
            Me.New(New ExcelWorksheetSettings)
        End Sub

        Public Sub New(importSettings As ExcelWorksheetSettings)
            Me.ImportSettings = importSettings
        End Sub
    End Class

    ''' <summary>Fill reads the worksheet (first row = field names); as a grid's DataSource it gives the rows.</summary>
    Public Class ExcelDataSource
        Inherits Component
        Implements IListSource

        Private _table As DataTable
        Public Property FileName As String
        Public Property Name As String
        ''' <summary>Kept only.</summary>
        Public Property ResultSchemaSerializable As String
        Public Property SourceOptions As New ExcelSourceOptions
        Public ReadOnly Property Schema As New RangeCollection(Of FieldInfo)

        Public Sub Fill()
            Dim ws = SourceOptions.ImportSettings
            Dim sheet = ws.WorksheetName
            If String.IsNullOrEmpty(sheet) AndAlso ws.WorksheetIndex.HasValue Then sheet = MiniExcel.GetSheetNames(FileName)(ws.WorksheetIndex.Value)
            Dim rows = MiniExcel.Query(FileName, useHeaderRow:=True, sheetName:=If(sheet = "", Nothing, sheet),
                                       startCell:=If(String.IsNullOrEmpty(ws.CellRange), "A1", ws.CellRange.Split(":"c)(0))).
                Cast(Of IDictionary(Of String, Object)).ToList()
            Dim t = NewTable()
            If Schema.Count = 0 AndAlso rows.Count > 0 Then
                For Each k In rows(0).Keys : t.Columns.Add(k, GetType(Object)) : Next
            End If
            For Each r In rows
                If r.Values.All(Function(v) v Is Nothing OrElse v.ToString() = "") Then Continue For
                Dim row = t.NewRow()
                For Each c As DataColumn In t.Columns
                    Dim f = Schema.FirstOrDefault(Function(x) x.Name = c.ColumnName)
                    Dim v As Object = Nothing
                    If r.TryGetValue(If(f Is Nothing OrElse f.OriginalName = "", c.ColumnName, f.OriginalName), v) Then row(c) = ToType(v, c.DataType)
                Next
                t.Rows.Add(row)
            Next
            _table = t
        End Sub

        Private Function NewTable() As DataTable
            Dim t As New DataTable(Name)
            For Each f In Schema : t.Columns.Add(f.Name, If(f.Type, GetType(String))) : Next
            Return t
        End Function

        ' A cell value as the field's type; DBNull when empty or not convertible.
        Private Shared Function ToType(v As Object, type As Type) As Object
            If v Is Nothing OrElse v.ToString() = "" Then Return DBNull.Value
            If type Is GetType(Object) OrElse type.IsInstanceOfType(v) Then Return v
            Try
                If type Is GetType(Date) Then Return If(TypeOf v Is Double, Date.FromOADate(CDbl(v)), CDate(v))
                If type Is GetType(String) Then
                    ' A time cell as "HH:mm", as the timesheet times are typed.
                    If TypeOf v Is TimeSpan Then Return DirectCast(v, TimeSpan).ToString("hh\:mm")
                    If TypeOf v Is Date AndAlso CDate(v).Year < 1901 Then Return CDate(v).ToString("HH:mm")
                    Return System.Convert.ToString(v)
                End If
                Return System.Convert.ChangeType(v, type)
            Catch
                Return DBNull.Value
            End Try
        End Function

        Public ReadOnly Property ContainsListCollection As Boolean Implements IListSource.ContainsListCollection
            Get
                Return False
            End Get
        End Property

        Public Function GetList() As System.Collections.IList Implements IListSource.GetList
            If _table Is Nothing Then _table = NewTable()
            Return _table.DefaultView
        End Function
    End Class
End Namespace
