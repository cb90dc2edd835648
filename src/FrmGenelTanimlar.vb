Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports ObredexCommon

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmGenelTanimlar
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GridColumn30 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn31 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn32 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn33 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn34 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn35 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn36 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A SpinEdit holds a Decimal in its Value property, and its spin buttons step it by the
    ''' Increment property; EditValue is an Object, so reading it in other methods needs a
    ''' conversion.
    ''' </summary>
    Friend WithEvents txtDonemCalismaFazlaligiGun As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents txtDonemCalismaEksigiGun As DevExpress.XtraEditors.SpinEdit
    ''' <summary>
    ''' A tab page is a container inside an XtraTabControl, and the controls it holds are its
    ''' children, so they are shown and hidden together with the page.
    ''' </summary>
    Friend WithEvents tabKesintiKazanc As DevExpress.XtraTab.XtraTabPage
    ''' <summary>
    ''' The grid control only hosts its views: row focus, cell and selection events are raised by
    ''' the GridView instances, not by the GridControl.
    ''' </summary>
    Friend WithEvents GridControl9 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewKesinti As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn37 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn38 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn39 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GroupControl9 As DevExpress.XtraEditors.GroupControl
    ''' <summary>
    ''' A CheckEdit's Checked property is Boolean, while EditValue is an Object that follows
    ''' ValueChecked and ValueUnchecked.
    ''' </summary>
    Friend WithEvents chkHesaplamaDikkat As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl38 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' A TextEdit's EditValue can be Nothing or DBNull when cleared, while its Text property is
    ''' then an empty string, so the two need separate checks.
    ''' </summary>
    Friend WithEvents txtKesintiId As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl39 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtKesintiTuru As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Repository items are in-place editors for grid columns, not controls placed on the form. One
    ''' instance serves every cell of each column it is assigned to.
    ''' </summary>
    Friend WithEvents secKisiselBordro As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    ''' <summary>
    ''' A cell's stored value follows this editor's ValueChecked and ValueUnchecked settings, so a
    ''' column bound to a numeric field needs those set to matching numbers.
    ''' </summary>
    Friend WithEvents secHesaplamadaEksi As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents tabTatiller As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GridControl10 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewTatil As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GroupControl10 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtTatilCalismaGun As DevExpress.XtraEditors.SpinEdit
    ''' <summary>
    ''' A LookUpEdit's EditValue is the ValueMember field of the chosen row, while the box shows the
    ''' DisplayMember text; EditValue is Nothing while no row is chosen.
    ''' </summary>
    Friend WithEvents txtTatilBordroAlani As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl34 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTatilHakedilenSure As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl40 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl41 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl45 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTatilId As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl46 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTatilAdi As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl35 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' A RadioGroup's EditValue is the Value of the selected item. It is Nothing when no item is
    ''' selected.
    ''' </summary>
    Friend WithEvents radioCalismaHesaplamaTuru As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl36 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTatilKisaAdi As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' A GroupControl is a captioned container; moving or disabling it applies to every child
    ''' control inside it.
    ''' </summary>
    Friend WithEvents GroupControl11 As DevExpress.XtraEditors.GroupControl
    ''' <summary>
    ''' A grid column shows data only when its FieldName matches a field of the view's data source;
    ''' with no match its cells stay empty.
    ''' </summary>
    Friend WithEvents GridColumn40 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn41 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn42 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn43 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn44 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn45 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn46 As DevExpress.XtraGrid.Columns.GridColumn

End Class
