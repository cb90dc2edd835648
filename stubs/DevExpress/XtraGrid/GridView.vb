' Stands in for DevExpress.XtraGrid.Views (BaseView, GridView): the column layout, options and row access of a grid,
' shown on the GridControl's DataGridView.
Imports System.ComponentModel
Imports System.Xml.Linq
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns

Namespace DevExpress.XtraGrid.Views.Base
    Public MustInherit Class BaseView
        Inherits Component
        Implements ISupportInitialize

        Private _grid As GridControl
        Friend InitCount As Integer
        Public Property Name As String = ""

        Public Property GridControl As GridControl
            Get
                Return _grid
            End Get
            Set(value As GridControl)
                If value Is _grid Then Return
                _grid = value
                If value Is Nothing Then Return
                Attach(value.Grid)
                If value.MainView Is Nothing Then value.MainView = Me
                DataChanged()
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            InitCount += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            InitCount -= 1
            LayoutChanged()
        End Sub

        Protected MustOverride Sub Attach(grid As DataGridView)
        ''' <summary>The GridControl's DataSource was set.</summary>
        Friend MustOverride Sub DataChanged()
        ''' <summary>Columns or options changed: show them again unless still initializing.</summary>
        Friend MustOverride Sub LayoutChanged()
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Grid
    ''' <summary>
    ''' ShowGroupPanel, ShowFooter and ShowAutoFilterRow are stored but never read, so this stub
    ''' never shows a group panel, footer or auto filter row, unlike DevExpress.
    ''' </summary>
    Public Class GridOptionsView
        Public Property ShowGroupPanel As Boolean = True
        Public Property ShowFooter As Boolean
        Public Property ShowAutoFilterRow As Boolean
        Public Property ColumnAutoWidth As Boolean = True
        Public Property ColumnHeaderAutoHeight As DefaultBoolean = DefaultBoolean.Default
        Public Property EnableAppearanceEvenRow As Boolean
    End Class

    Public Class GridOptionsBehavior
        Private ReadOnly _view As GridView
        Private _editable As Boolean = True
        ''' <summary>
        ''' AllowAddRows and AllowDeleteRows are only stored: the DataGridView always has adding and
        ''' deleting rows turned off, whereas DevExpress honours these options.
        ''' </summary>
        Public Property AllowAddRows As DefaultBoolean = DefaultBoolean.Default
        Public Property AllowDeleteRows As DefaultBoolean = DefaultBoolean.Default

        Friend Sub New(view As GridView)
            _view = view
        End Sub

        ''' <summary>False makes every cell read-only.</summary>
        Public Property Editable As Boolean
            Get
                Return _editable
            End Get
            Set(value As Boolean)
                _editable = value : _view.LayoutChanged()
            End Set
        End Property
    End Class

    Public Class GridOptionsEditForm
        Public Property PopupEditFormWidth As Integer
    End Class

    Public Class RowCellStyleEventArgs
        Inherits EventArgs
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property CellValue As Object
        ''' <summary>BackColor / ForeColor / Font set here paint the cell.</summary>
        Public ReadOnly Property Appearance As New AppearanceObject

        Friend Sub New(rowHandle As Integer, column As GridColumn, value As Object)
            Me.RowHandle = rowHandle : Me.Column = column : CellValue = value
        End Sub
    End Class

    Public Class GridView
        Inherits Base.BaseView
        Private Const InvalidRowHandle As Integer = Integer.MinValue
        Private _data As DataView
        Private _building As Boolean
        Private _indicator As Integer

        Public ReadOnly Property Columns As GridColumnCollection
        Public ReadOnly Property OptionsBehavior As GridOptionsBehavior
        Public ReadOnly Property OptionsView As New GridOptionsView
        Public ReadOnly Property OptionsEditForm As New GridOptionsEditForm
        ''' <summary>
        ''' DetailHeight and OptionsEditForm.PopupEditFormWidth are held only; this stub shows no
        ''' detail views and no edit form.
        ''' </summary>
        Public Property DetailHeight As Integer
        ''' <summary>Raised for each cell as it is painted.</summary>
        Public Event RowCellStyle As EventHandler(Of RowCellStyleEventArgs)

        Public Sub New()
            Columns = New GridColumnCollection(Me)
            OptionsBehavior = New GridOptionsBehavior(Me)
        End Sub

        ''' <summary>Width of the row indicator that shows the row numbers; 0 hides it.</summary>
        Public Property IndicatorWidth As Integer
            Get
                Return _indicator
            End Get
            Set(value As Integer)
                _indicator = value : LayoutChanged()
            End Set
        End Property

        Private ReadOnly Property Grid As DataGridView
            Get
                Return If(GridControl Is Nothing, Nothing, GridControl.Grid)
            End Get
        End Property

        ''' <summary>The shown columns, in the order they are shown.</summary>
        Public Overridable ReadOnly Property VisibleColumns As List(Of GridColumn)
            Get
                Return Columns.Where(Function(c) c.Visible).OrderBy(Function(c) c.SortKey).ToList()
            End Get
        End Property

        ''' <summary>Rows that pass the filter.</summary>
        Public ReadOnly Property DataRowCount As Integer
            Get
                Return If(_data Is Nothing, 0, _data.Count)
            End Get
        End Property

        ''' <summary>The DataGridView's current row.</summary>
        Public Property FocusedRowHandle As Integer
            Get
                Dim g = Grid
                If g IsNot Nothing AndAlso g.CurrentRow IsNot Nothing Then Return g.CurrentRow.Index
                Return If(DataRowCount > 0, 0, InvalidRowHandle)
            End Get
            Set(value As Integer)
                Dim g = Grid
                If g Is Nothing OrElse value < 0 OrElse value >= g.Rows.Count OrElse g.Columns.Count = 0 Then Return
                g.CurrentCell = g.Rows(value).Cells(0)
            End Set
        End Property

        Public Function GetFocusedRowCellValue(fieldName As String) As Object
            Return CellValue(FocusedRowHandle, fieldName)
        End Function

        ''' <summary>The underlying value (DBNull for a null); Nothing for a row or field the source lacks.</summary>
        Public Function GetRowCellValue(rowHandle As Integer, column As GridColumn) As Object
            Return If(column Is Nothing, Nothing, CellValue(rowHandle, column.FieldName))
        End Function

        ''' <summary>The text the cell shows.</summary>
        Public Function GetRowCellDisplayText(rowHandle As Integer, column As GridColumn) As String
            Return DisplayText(column, GetRowCellValue(rowHandle, column))
        End Function

        Public Sub ClearColumnsFilter()
            If _data IsNot Nothing Then _data.RowFilter = ""
        End Sub

        Public Sub BestFitColumns()
            Dim g = Grid
            If g IsNot Nothing AndAlso Not OptionsView.ColumnAutoWidth Then g.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
        End Sub

        ''' <summary>Writes each column's visibility, place and width.</summary>
        Public Sub SaveLayoutToXml(fileName As String)
            Dim shown = VisibleColumns
            Call New XElement("GridLayout", Columns.Select(Function(c) New XElement("Column",
                New XAttribute("Name", c.Name), New XAttribute("FieldName", c.FieldName), New XAttribute("Visible", c.Visible),
                New XAttribute("VisibleIndex", shown.IndexOf(c)), New XAttribute("Width", c.Width)))).Save(fileName)
        End Sub

        ''' <summary>Applies a saved layout to the columns with the same Name (else FieldName).</summary>
        Public Sub RestoreLayoutFromXml(fileName As String)
            For Each x In XElement.Load(fileName).Elements("Column")
                Dim c = Columns.FirstOrDefault(Function(k) k.Name <> "" AndAlso k.Name = CStr(x.@Name))
                If c Is Nothing Then c = Columns.FirstOrDefault(Function(k) k.FieldName = CStr(x.@FieldName))
                If c Is Nothing Then Continue For
                c.VisibleValue = CBool(x.@Visible) : c.Key = CInt(x.@VisibleIndex) : c.WidthValue = CInt(x.@Width)
            Next
            LayoutChanged()
        End Sub

        Private Function CellValue(rowHandle As Integer, field As String) As Object
            If _data Is Nothing OrElse rowHandle < 0 OrElse rowHandle >= _data.Count OrElse Not _data.Table.Columns.Contains(field) Then Return Nothing
            Return _data(rowHandle)(field)
        End Function

        Private Function FieldType(c As GridColumn) As Type
            If _data Is Nothing OrElse Not _data.Table.Columns.Contains(c.FieldName) Then Return Nothing
            Return _data.Table.Columns(c.FieldName).DataType
        End Function

        Private Function IsCheck(c As GridColumn) As Boolean
            Return TypeOf c.ColumnEdit Is RepositoryItemCheckEdit OrElse (c.ColumnEdit Is Nothing AndAlso FieldType(c) Is GetType(Boolean))
        End Function

        Private Shared Function ToBool(v As Object) As Boolean
            Try
                Return CBool(v)
            Catch
                Return False
            End Try
        End Function

        Private Function DisplayText(c As GridColumn, v As Object) As String
            If c Is Nothing OrElse v Is Nothing OrElse IsDBNull(v) Then Return ""
            Dim lookup = TryCast(c.ColumnEdit, RepositoryItemLookUpEdit)
            If lookup IsNot Nothing Then Return Convert.ToString(lookup.GetDisplayValueByKeyValue(v))
            If IsCheck(c) Then Return If(ToBool(v), "Checked", "Unchecked")
            If c.DisplayFormat.FormatType <> FormatType.None AndAlso c.DisplayFormat.FormatString <> "" Then Return c.DisplayFormat.GetDisplayText(v)
            Dim edit = TryCast(c.ColumnEdit, RepositoryItemTextEdit)
            If edit IsNot Nothing AndAlso edit.DisplayFormat.FormatString <> "" Then Return edit.DisplayFormat.GetDisplayText(v)
            If TypeOf v Is Date Then Return CDate(v).ToString(If(TypeOf c.ColumnEdit Is RepositoryItemTimeEdit, "T", "d"))
            Return v.ToString()
        End Function

        Friend Overrides Sub DataChanged()
            Dim s = If(GridControl Is Nothing, Nothing, GridControl.DataSource)
            If TypeOf s Is IListSource Then s = DirectCast(s, IListSource).GetList()
            Dim view = TryCast(s, DataView)
            ' A fresh DataView over the same table drops any RowFilter or Sort on the view that
            ' was passed in, and a source that yields no DataView (such as a List or
            ' BindingSource) leaves the grid empty. DevExpress shows the given view as filtered
            ' and binds any IList.
            _data = If(view Is Nothing, Nothing, New DataView(view.Table))
            If _data IsNot Nothing AndAlso Columns.Count = 0 Then
                ' No designer columns: show the source's.
                InitCount += 1
                For Each dc As DataColumn In _data.Table.Columns
                    Columns.Add(New GridColumn With {.Name = "col" & dc.ColumnName, .FieldName = dc.ColumnName, .Visible = True})
                Next
                InitCount -= 1
            End If
            LayoutChanged()
        End Sub

        Friend Overrides Sub LayoutChanged()
            Dim g = Grid
            If g Is Nothing OrElse InitCount > 0 OrElse GridControl.InitCount > 0 Then Return
            _building = True
            g.SuspendLayout()
            g.DataSource = Nothing
            g.Columns.Clear()
            g.ReadOnly = Not OptionsBehavior.Editable
            g.RowHeadersVisible = _indicator > 0
            If _indicator > 0 Then g.RowHeadersWidth = Math.Max(4, _indicator)
            g.AutoSizeColumnsMode = If(OptionsView.ColumnAutoWidth, DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
            ' The even-row colour here is a fixed light tint, whereas DevExpress takes it from the
            ' view's EvenRow appearance.
            g.AlternatingRowsDefaultCellStyle.BackColor = If(OptionsView.EnableAppearanceEvenRow, Color.FromArgb(242, 242, 248), Color.Empty)
            Dim autoHeight = OptionsView.ColumnHeaderAutoHeight = DefaultBoolean.True
            g.ColumnHeadersDefaultCellStyle.WrapMode = If(autoHeight, DataGridViewTriState.True, DataGridViewTriState.False)
            g.ColumnHeadersHeightSizeMode = If(autoHeight, DataGridViewColumnHeadersHeightSizeMode.AutoSize, DataGridViewColumnHeadersHeightSizeMode.EnableResizing)
            g.AllowUserToOrderColumns = True
            PrepareHeaders(g)
            For Each c In VisibleColumns
                Dim check = IsCheck(c)
                Dim dc As DataGridViewColumn = If(check, New DataGridViewCheckBoxColumn(), New DataGridViewTextBoxColumn())
                dc.Tag = c : dc.Name = c.Name : dc.HeaderText = c.GetCaption()
                If FieldType(c) IsNot Nothing Then dc.DataPropertyName = c.FieldName : dc.SortMode = DataGridViewColumnSortMode.Automatic
                dc.MinimumWidth = Math.Max(2, c.MinWidth)
                dc.Width = Math.Max(dc.MinimumWidth, c.Width)
                dc.FillWeight = Math.Max(1, c.Width)
                ' Cells whose text is not the value (names, formats) are not edited as text.
                If Not c.OptionsColumn.AllowEdit OrElse c.OptionsColumn.ReadOnly OrElse
                   (Not check AndAlso (TypeOf c.ColumnEdit Is RepositoryItemLookUpEdit OrElse c.DisplayFormat.FormatString <> "")) Then dc.ReadOnly = True
                Style(c.AppearanceCell, dc.DefaultCellStyle)
                Style(c.AppearanceHeader, dc.HeaderCell.Style)
                If IsFixed(c) Then dc.Frozen = True
                g.Columns.Add(dc)
            Next
            g.DataSource = _data
            g.ResumeLayout()
            _building = False
        End Sub

        Private Shared Sub Style(a As AppearanceObject, s As DataGridViewCellStyle)
            If a.Options.UseBackColor AndAlso a.BackColor.A = 255 Then s.BackColor = a.BackColor
            If a.Options.UseForeColor Then s.ForeColor = a.ForeColor
            If a.Options.UseFont Then s.Font = a.Font
        End Sub

        Protected Overridable Sub PrepareHeaders(g As DataGridView)
        End Sub

        Protected Overridable Function IsFixed(c As GridColumn) As Boolean
            Return False
        End Function

        Protected Overrides Sub Attach(g As DataGridView)
            AddHandler g.CellFormatting, AddressOf FormatCell
            AddHandler g.RowPostPaint, AddressOf PaintIndicator
            AddHandler g.CellPainting, AddressOf PaintCheck
            AddHandler g.DataError, Sub(s, e) e.ThrowException = False
            ' The user's widths and column order go back into the columns (and so into a saved layout).
            AddHandler g.ColumnWidthChanged,
                Sub(s, e)
                    If Not _building AndAlso TypeOf e.Column.Tag Is GridColumn Then DirectCast(e.Column.Tag, GridColumn).WidthValue = e.Column.Width
                End Sub
            AddHandler g.ColumnDisplayIndexChanged,
                Sub(s, e)
                    If _building Then Return
                    For Each dc As DataGridViewColumn In g.Columns
                        DirectCast(dc.Tag, GridColumn).Key = dc.DisplayIndex
                    Next
                End Sub
        End Sub

        Private Sub FormatCell(sender As Object, e As DataGridViewCellFormattingEventArgs)
            If _building OrElse e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim dc = Grid.Columns(e.ColumnIndex)
            Dim c = TryCast(dc.Tag, GridColumn)
            If c Is Nothing Then Return
            Dim v = GetRowCellValue(e.RowIndex, c)
            e.Value = If(TypeOf dc Is DataGridViewCheckBoxColumn, CObj(ToBool(v)), DisplayText(c, v))
            e.FormattingApplied = True
            ' The column's own colours win over the even-row colour, as they do in the grid.
            Style(c.AppearanceCell, e.CellStyle)
            ' The event's Appearance starts empty here, so a handler that reads its colours sees
            ' defaults. In DevExpress it comes filled with the cell's current appearance.
            Dim a As New RowCellStyleEventArgs(e.RowIndex, c, v)
            RaiseEvent RowCellStyle(Me, a)
            With a.Appearance
                If .Options.UseBackColor Then e.CellStyle.BackColor = .BackColor : e.CellStyle.SelectionBackColor = ControlPaint.Dark(.BackColor)
                If .Options.UseForeColor Then e.CellStyle.ForeColor = .ForeColor : e.CellStyle.SelectionForeColor = .ForeColor
                If .Options.UseFont Then e.CellStyle.Font = .Font
            End With
        End Sub

        ' Mono's check box cell only shows Boolean values; others (0/1 numbers, text) are drawn here.
        Private Sub PaintCheck(sender As Object, e As DataGridViewCellPaintingEventArgs)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 OrElse Not TypeOf Grid.Columns(e.ColumnIndex) Is DataGridViewCheckBoxColumn OrElse
               e.Value Is Nothing OrElse IsDBNull(e.Value) OrElse TypeOf e.Value Is Boolean Then Return
            e.PaintBackground(e.ClipBounds, True)
            CheckBoxRenderer.DrawCheckBox(e.Graphics, New Point(e.CellBounds.X + (e.CellBounds.Width - 13) \ 2, e.CellBounds.Y + (e.CellBounds.Height - 13) \ 2),
                If(ToBool(e.Value), VisualStyles.CheckBoxState.CheckedNormal, VisualStyles.CheckBoxState.UncheckedNormal))
            e.Handled = True
        End Sub

        Private Sub PaintIndicator(sender As Object, e As DataGridViewRowPostPaintEventArgs)
            If _indicator <= 0 Then Return
            Dim g = Grid
            TextRenderer.DrawText(e.Graphics, (e.RowIndex + 1).ToString(), g.Font,
                New Rectangle(e.RowBounds.X, e.RowBounds.Y, g.RowHeadersWidth - 3, e.RowBounds.Height),
                SystemColors.ControlText, TextFormatFlags.Right Or TextFormatFlags.VerticalCenter)
        End Sub
    End Class
End Namespace
