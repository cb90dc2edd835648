' Stands in for DevExpress.XtraGrid.Views.BandedGrid: a grid view whose columns sit under band captions.
Imports System.Collections.ObjectModel
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid

Namespace DevExpress.XtraGrid.Views.BandedGrid
    Public Class BandedGridColumn
        Inherits GridColumn

        ''' <summary>The band of the view that holds this column, or Nothing.</summary>
        Public ReadOnly Property OwnerBand As GridBand
            Get
                Return TryCast(View, BandedGridView)?.Bands.FirstOrDefault(Function(b) b.Columns.Contains(Me))
            End Get
        End Property
    End Class

    Public Class GridBand
        Public Property Name As String = ""
        Public Property Caption As String = ""
        Public Property Visible As Boolean = True
        Public Property VisibleIndex As Integer
        Public Property Width As Integer
        ''' <summary>Left keeps the band's columns in view when scrolling.</summary>
        Public Property Fixed As FixedStyle
        Public ReadOnly Property AppearanceHeader As New AppearanceObject
        Public ReadOnly Property Columns As New Collection(Of BandedGridColumn)
    End Class

    ''' <summary>Shows the visible bands in order, each with its visible columns, and paints band captions above them.</summary>
    Public Class BandedGridView
        Inherits GridView
        Private Const BandHeight As Integer = 22
        Public ReadOnly Property Bands As New RangeCollection(Of GridBand)

        Private ReadOnly Property ShownBands As IEnumerable(Of GridBand)
            Get
                Return Bands.Where(Function(b) b.Visible).OrderBy(Function(b) b.VisibleIndex)
            End Get
        End Property

        Public Overrides ReadOnly Property VisibleColumns As List(Of GridColumn)
            Get
                Return ShownBands.SelectMany(Function(b) b.Columns.Where(Function(c) c.Visible).OrderBy(Function(c) c.SortKey)).Cast(Of GridColumn).ToList()
            End Get
        End Property

        Protected Overrides Sub PrepareHeaders(g As DataGridView)
            ' Users cannot drag columns in this stub, unlike DevExpress's banded view, which lets
            ' users move columns by default.
            g.AllowUserToOrderColumns = False
            g.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            g.ColumnHeadersHeight = BandHeight + 36
        End Sub

        Protected Overrides Function IsFixed(c As GridColumn) As Boolean
            ' Only bands fixed Left count here, so a band set to FixedStyle.Right scrolls with the
            ' rest, while DevExpress keeps such a band pinned at the right edge.
            Return Bands.Any(Function(b) b.Fixed = FixedStyle.Left AndAlso b.Columns.Contains(TryCast(c, BandedGridColumn)))
        End Function

        Protected Overrides Sub Attach(g As DataGridView)
            MyBase.Attach(g)
            AddHandler g.Paint, AddressOf PaintBands
            AddHandler g.CellPainting, AddressOf PaintHeader
        End Sub

        ' Column captions go below the band row.
        Private Sub PaintHeader(sender As Object, e As DataGridViewCellPaintingEventArgs)
            If e.RowIndex <> -1 OrElse e.ColumnIndex < 0 Then Return
            e.PaintBackground(e.CellBounds, False)
            Dim r = e.CellBounds
            TextRenderer.DrawText(e.Graphics, CStr(e.Value), e.CellStyle.Font, New Rectangle(r.X + 2, r.Y + BandHeight, r.Width - 4, r.Height - BandHeight),
                e.CellStyle.ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.WordBreak)
            e.Handled = True
        End Sub

        ' Each band's caption over the header space its shown columns take.
        Private Sub PaintBands(sender As Object, e As PaintEventArgs)
            Dim g = DirectCast(sender, DataGridView)
            If Not g.ColumnHeadersVisible Then Return
            For Each b In ShownBands
                Dim r = Rectangle.Empty
                For Each dc As DataGridViewColumn In g.Columns
                    If Not b.Columns.Contains(TryCast(dc.Tag, BandedGridColumn)) Then Continue For
                    Dim cr = g.GetColumnDisplayRectangle(dc.Index, False)
                    If cr.Width > 0 Then r = If(r.IsEmpty, cr, Rectangle.Union(r, cr))
                Next
                If r.IsEmpty Then Continue For
                r.Height = BandHeight
                Dim a = b.AppearanceHeader
                Using back As New SolidBrush(If(a.Options.UseBackColor AndAlso a.BackColor.A = 255, a.BackColor, SystemColors.Control))
                    e.Graphics.FillRectangle(back, r)
                End Using
                e.Graphics.DrawRectangle(SystemPens.ControlDark, r.X, r.Y, r.Width - 1, r.Height - 1)
                TextRenderer.DrawText(e.Graphics, b.Caption, If(a.Options.UseFont, a.Font, g.Font), r,
                    If(a.Options.UseForeColor, a.ForeColor, SystemColors.ControlText),
                    TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
            Next
        End Sub
    End Class
End Namespace
