' Stands in for DevExpress.XtraGrid.Columns: grid columns (field, caption, order, width, editor, formats).
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid

Namespace DevExpress.XtraGrid.Columns
    Public Enum FixedStyle
        None
        Left
        Right
    End Enum

    ''' <summary>
    ''' Only AllowEdit and ReadOnly are here, with DevExpress's defaults of true and false; options
    ''' such as AllowSort and AllowFocus, which DevExpress has, are absent.
    ''' </summary>
    Public Class OptionsColumn
        Public Property AllowEdit As Boolean = True
        Public Property [ReadOnly] As Boolean
    End Class

    Public Class GridColumn
        Friend View As GridView
        Friend CaptionValue As String = "", FieldValue As String = "", VisibleValue As Boolean, WidthValue As Integer = 75
        ''' <summary>Position asked for by VisibleIndex (or a restored layout); -1 = after the others.</summary>
        Friend Key As Integer = -1
        Private _edit As RepositoryItem

        Public Property Name As String = ""
        Public Property MinWidth As Integer = 20
        Public ReadOnly Property AppearanceCell As New AppearanceObject
        Public ReadOnly Property AppearanceHeader As New AppearanceObject
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property GroupFormat As New FormatInfo
        Public ReadOnly Property OptionsColumn As New OptionsColumn

        Public Property Caption As String
            Get
                Return CaptionValue
            End Get
            Set(value As String)
                CaptionValue = If(value, "") : Changed()
            End Set
        End Property

        Public Property FieldName As String
            Get
                Return FieldValue
            End Get
            Set(value As String)
                FieldValue = If(value, "") : Changed()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return VisibleValue
            End Get
            Set(value As Boolean)
                VisibleValue = value : Changed()
            End Set
        End Property

        ''' <summary>Place among the visible columns; -1 when hidden. Setting it shows (>= 0) or hides the column.</summary>
        Public Property VisibleIndex As Integer
            Get
                If Not VisibleValue Then Return -1
                Return If(View Is Nothing, Key, View.VisibleColumns.IndexOf(Me))
            End Get
            Set(value As Integer)
                Key = value : VisibleValue = value >= 0 : Changed()
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return WidthValue
            End Get
            Set(value As Integer)
                WidthValue = value : Changed()
            End Set
        End Property

        Public Property ColumnEdit As RepositoryItem
            Get
                Return _edit
            End Get
            Set(value As RepositoryItem)
                If _edit IsNot Nothing Then RemoveHandler _edit.Changed, AddressOf EditChanged
                _edit = value
                If value IsNot Nothing Then AddHandler value.Changed, AddressOf EditChanged
                Changed()
            End Set
        End Property

        ''' <summary>Caption, or FieldName when there is none.</summary>
        Public Function GetCaption() As String
            Return If(CaptionValue <> "", CaptionValue, FieldValue)
        End Function

        Friend ReadOnly Property SortKey As Integer
            Get
                Return If(Key >= 0, Key, Integer.MaxValue)
            End Get
        End Property

        Private Sub Changed()
            If View IsNot Nothing Then View.LayoutChanged()
        End Sub

        ' A lookup's rows or members changed: repaint so the cells show the new names.
        Private Sub EditChanged(sender As Object, e As EventArgs)
            If View IsNot Nothing AndAlso View.GridControl IsNot Nothing Then View.GridControl.Grid.Invalidate()
        End Sub
    End Class

    Public Class GridColumnCollection
        Inherits RangeCollection(Of GridColumn)
        Private ReadOnly _view As GridView

        Friend Sub New(view As GridView)
            _view = view
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As GridColumn)
            item.View = _view
            MyBase.InsertItem(index, item)
            _view.LayoutChanged()
        End Sub
    End Class
End Namespace
