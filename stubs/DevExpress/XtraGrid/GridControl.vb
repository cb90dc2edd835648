' Stands in for DevExpress.XtraGrid.GridControl: a control around one WinForms DataGridView that its MainView drives.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid
    Public Class GridControl
        Inherits Control
        Implements ISupportInitialize

        ''' <summary>The DataGridView that shows the rows.</summary>
        Friend ReadOnly Grid As New DataGridView With {
            .Dock = DockStyle.Fill, .AutoGenerateColumns = False, .AllowUserToAddRows = False,
            .AllowUserToDeleteRows = False, .AllowUserToResizeRows = False, .RowHeadersVisible = False,
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False,
            .BackgroundColor = SystemColors.Window, .EnableHeadersVisualStyles = False}
        Private _view As BaseView, _source As Object
        Friend InitCount As Integer

        ''' <summary>
        ''' The navigator, RepositoryItems, ViewCollection and MenuManager are only held by this
        ''' stub; nothing here shows or reads them, whereas DevExpress uses them to build the grid.
        ''' </summary>
        Public ReadOnly Property EmbeddedNavigator As New GridControlNavigator
        Public ReadOnly Property RepositoryItems As New List(Of RepositoryItem)
        Public ReadOnly Property ViewCollection As New RangeCollection(Of BaseView)
        Public Property MenuManager As Object

        Public Sub New()
            Controls.Add(Grid)
            AddHandler Grid.Click, Sub(s, e) OnClick(e)
            AddHandler Grid.DoubleClick, Sub(s, e) OnDoubleClick(e)
        End Sub

        Public Property MainView As BaseView
            Get
                Return _view
            End Get
            Set(value As BaseView)
                _view = value
                If value IsNot Nothing AndAlso value.GridControl IsNot Me Then value.GridControl = Me
            End Set
        End Property

        ''' <summary>A DataTable, DataView or IListSource (such as ExcelDataSource).</summary>
        Public Property DataSource As Object
            Get
                Return _source
            End Get
            Set(value As Object)
                _source = value
                If _view IsNot Nothing Then _view.DataChanged()
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            InitCount += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            InitCount -= 1
            If _view IsNot Nothing Then _view.LayoutChanged()
        End Sub
    End Class

    Public Class GridControlNavigator
        Public Property Margin As Padding
    End Class

End Namespace
