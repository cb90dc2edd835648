<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmImport
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmImport))
        Dim FieldInfo1 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo2 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo3 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo4 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo5 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo6 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo7 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo8 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo9 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo10 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo11 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo12 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo13 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo14 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo15 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo16 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo17 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo18 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo19 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo20 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo21 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo22 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo23 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo24 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo25 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo26 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo27 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo28 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim ExcelWorksheetSettings1 As DevExpress.DataAccess.Excel.ExcelWorksheetSettings = New DevExpress.DataAccess.Excel.ExcelWorksheetSettings()
        Dim ExcelSourceOptions1 As DevExpress.DataAccess.Excel.ExcelSourceOptions = New DevExpress.DataAccess.Excel.ExcelSourceOptions(ExcelWorksheetSettings1)
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem5 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem6 = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.txttarih = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemDateEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colPkNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secPersonel = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colAd = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSoyad = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTarih = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGiris = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCikis = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTimeEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit()
        Me.colCalismaSuresi = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFazlaMesai = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPazarMesai = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colResmiMesai = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colYillikIzin = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMazeratMesai = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRapor = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDevamsizlik = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn20 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn21 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn22 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn23 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn24 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDurum = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGun = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPer = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEksikSaat = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.ExcelDataSource1 = New DevExpress.DataAccess.Excel.ExcelDataSource()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secPersonel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTimeEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar2})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItem1, Me.BarButtonItem2, Me.BarButtonItem3, Me.txttarih, Me.BarButtonItem4, Me.BarButtonItem5, Me.BarButtonItem6})
        Me.BarManager1.MainMenu = Me.Bar2
        Me.BarManager1.MaxItemId = 7
        Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemDateEdit1})
        '
        'Bar2
        '
        Me.Bar2.BarName = "Main menu"
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem1, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem2, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem5, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem6)})
        Me.Bar2.OptionsBar.AllowQuickCustomization = False
        Me.Bar2.OptionsBar.DisableCustomization = True
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.MultiLine = True
        Me.Bar2.OptionsBar.UseWholeRow = True
        Me.Bar2.Text = "Main menu"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "İçeri Aktar"
        Me.BarButtonItem1.Id = 0
        Me.BarButtonItem1.ImageOptions.Image = My.Resources.Resources.XLS
        Me.BarButtonItem1.ImageOptions.LargeImage = My.Resources.Resources.XLS
        Me.BarButtonItem1.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F1)
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Kaydet"
        Me.BarButtonItem2.Id = 1
        Me.BarButtonItem2.ImageOptions.Image = CType(resources.GetObject("BarButtonItem2.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem2.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem2.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem2.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'BarButtonItem5
        '
        Me.BarButtonItem5.Caption = "Kapat"
        Me.BarButtonItem5.Id = 5
        Me.BarButtonItem5.ImageOptions.Image = CType(resources.GetObject("BarButtonItem5.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem5.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem5.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem5.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Escape)
        Me.BarButtonItem5.Name = "BarButtonItem5"
        '
        'BarButtonItem6
        '
        Me.BarButtonItem6.Caption = "BarButtonItem6"
        Me.BarButtonItem6.Id = 6
        Me.BarButtonItem6.Name = "BarButtonItem6"
        Me.BarButtonItem6.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.BarButtonItem6.VisibleInSearchMenu = False
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1494, 24)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 599)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1494, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 24)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 575)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1494, 24)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 575)
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "Puantaj"
        Me.BarButtonItem3.Id = 2
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'txttarih
        '
        Me.txttarih.Caption = "Tarih"
        Me.txttarih.Edit = Me.RepositoryItemDateEdit1
        Me.txttarih.Id = 3
        Me.txttarih.ImageOptions.Image = CType(resources.GetObject("txttarih.ImageOptions.Image"), System.Drawing.Image)
        Me.txttarih.ImageOptions.LargeImage = CType(resources.GetObject("txttarih.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.txttarih.Name = "txttarih"
        Me.txttarih.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'RepositoryItemDateEdit1
        '
        Me.RepositoryItemDateEdit1.AutoHeight = False
        Me.RepositoryItemDateEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.Name = "RepositoryItemDateEdit1"
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "Yazdır"
        Me.BarButtonItem4.Id = 4
        Me.BarButtonItem4.Name = "BarButtonItem4"
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 24)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.MenuManager = Me.BarManager1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTimeEdit1, Me.RepositoryItemTextEdit1, Me.secPersonel})
        Me.GridControl1.Size = New System.Drawing.Size(1494, 575)
        Me.GridControl1.TabIndex = 5
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colPkNo, Me.colAd, Me.colSoyad, Me.GridColumn4, Me.colTarih, Me.colGiris, Me.colCikis, Me.colCalismaSuresi, Me.colFazlaMesai, Me.colPazarMesai, Me.colResmiMesai, Me.colYillikIzin, Me.GridColumn13, Me.colMazeratMesai, Me.colRapor, Me.GridColumn16, Me.colDevamsizlik, Me.GridColumn18, Me.GridColumn19, Me.GridColumn20, Me.GridColumn21, Me.GridColumn22, Me.GridColumn23, Me.GridColumn24, Me.colDurum, Me.colGun, Me.colPer, Me.colEksikSaat})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsEditForm.PopupEditFormWidth = 533
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ShowFooter = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'colPkNo
        '
        Me.colPkNo.Caption = "Pk No"
        Me.colPkNo.ColumnEdit = Me.secPersonel
        Me.colPkNo.FieldName = "PKNO"
        Me.colPkNo.Name = "colPkNo"
        Me.colPkNo.Visible = True
        Me.colPkNo.VisibleIndex = 0
        Me.colPkNo.Width = 81
        '
        'secPersonel
        '
        Me.secPersonel.AutoHeight = False
        Me.secPersonel.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secPersonel.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PERPKNO", "Name1", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ADI", "Name2")})
        Me.secPersonel.Name = "secPersonel"
        '
        'colAd
        '
        Me.colAd.Caption = "Ad"
        Me.colAd.FieldName = "AD"
        Me.colAd.Name = "colAd"
        Me.colAd.Width = 58
        '
        'colSoyad
        '
        Me.colSoyad.Caption = "Soyad"
        Me.colSoyad.FieldName = "SOYAD"
        Me.colSoyad.Name = "colSoyad"
        Me.colSoyad.Width = 58
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Departman"
        Me.GridColumn4.FieldName = "DEPARTMAN"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 1
        Me.GridColumn4.Width = 63
        '
        'colTarih
        '
        Me.colTarih.Caption = "Tarih"
        Me.colTarih.FieldName = "TARIH"
        Me.colTarih.Name = "colTarih"
        Me.colTarih.Visible = True
        Me.colTarih.VisibleIndex = 2
        Me.colTarih.Width = 63
        '
        'colGiris
        '
        Me.colGiris.Caption = "Giriş Saati"
        Me.colGiris.DisplayFormat.FormatString = "HH:mm:ss"
        Me.colGiris.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colGiris.FieldName = "GIRIS"
        Me.colGiris.Name = "colGiris"
        Me.colGiris.Visible = True
        Me.colGiris.VisibleIndex = 3
        Me.colGiris.Width = 63
        '
        'colCikis
        '
        Me.colCikis.Caption = "Cıkış Saati"
        Me.colCikis.ColumnEdit = Me.RepositoryItemTimeEdit1
        Me.colCikis.FieldName = "CIKIS"
        Me.colCikis.Name = "colCikis"
        Me.colCikis.Visible = True
        Me.colCikis.VisibleIndex = 4
        Me.colCikis.Width = 63
        '
        'RepositoryItemTimeEdit1
        '
        Me.RepositoryItemTimeEdit1.AutoHeight = False
        Me.RepositoryItemTimeEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemTimeEdit1.Name = "RepositoryItemTimeEdit1"
        '
        'colCalismaSuresi
        '
        Me.colCalismaSuresi.Caption = "N.Ç"
        Me.colCalismaSuresi.ColumnEdit = Me.RepositoryItemTimeEdit1
        Me.colCalismaSuresi.FieldName = "NÇ"
        Me.colCalismaSuresi.Name = "colCalismaSuresi"
        Me.colCalismaSuresi.Visible = True
        Me.colCalismaSuresi.VisibleIndex = 5
        Me.colCalismaSuresi.Width = 63
        '
        'colFazlaMesai
        '
        Me.colFazlaMesai.Caption = "50% (FAZLA)"
        Me.colFazlaMesai.ColumnEdit = Me.RepositoryItemTimeEdit1
        Me.colFazlaMesai.FieldName = "FAZLA"
        Me.colFazlaMesai.Name = "colFazlaMesai"
        Me.colFazlaMesai.Visible = True
        Me.colFazlaMesai.VisibleIndex = 6
        Me.colFazlaMesai.Width = 85
        '
        'colPazarMesai
        '
        Me.colPazarMesai.Caption = "100% (PAZAR)"
        Me.colPazarMesai.ColumnEdit = Me.RepositoryItemTimeEdit1
        Me.colPazarMesai.FieldName = "PAZAR"
        Me.colPazarMesai.Name = "colPazarMesai"
        Me.colPazarMesai.Visible = True
        Me.colPazarMesai.VisibleIndex = 7
        Me.colPazarMesai.Width = 93
        '
        'colResmiMesai
        '
        Me.colResmiMesai.Caption = "Üsz.İ. (RESMİ)"
        Me.colResmiMesai.ColumnEdit = Me.RepositoryItemTimeEdit1
        Me.colResmiMesai.FieldName = "RESMİ"
        Me.colResmiMesai.Name = "colResmiMesai"
        Me.colResmiMesai.Visible = True
        Me.colResmiMesai.VisibleIndex = 8
        Me.colResmiMesai.Width = 92
        '
        'colYillikIzin
        '
        Me.colYillikIzin.Caption = "Mzrtİ (YILLIK)"
        Me.colYillikIzin.ColumnEdit = Me.RepositoryItemTimeEdit1
        Me.colYillikIzin.FieldName = "YILLIK"
        Me.colYillikIzin.Name = "colYillikIzin"
        Me.colYillikIzin.Visible = True
        Me.colYillikIzin.VisibleIndex = 9
        Me.colYillikIzin.Width = 110
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "Haf.T"
        Me.GridColumn13.ColumnEdit = Me.RepositoryItemTimeEdit1
        Me.GridColumn13.FieldName = "HafT"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 11
        Me.GridColumn13.Width = 59
        '
        'colMazeratMesai
        '
        Me.colMazeratMesai.Caption = "Yil.iz  (MAZERET)"
        Me.colMazeratMesai.ColumnEdit = Me.RepositoryItemTimeEdit1
        Me.colMazeratMesai.FieldName = "MAZERET"
        Me.colMazeratMesai.Name = "colMazeratMesai"
        Me.colMazeratMesai.Visible = True
        Me.colMazeratMesai.VisibleIndex = 12
        Me.colMazeratMesai.Width = 90
        '
        'colRapor
        '
        Me.colRapor.Caption = "RAPOR"
        Me.colRapor.ColumnEdit = Me.RepositoryItemTimeEdit1
        Me.colRapor.FieldName = "RAPOR"
        Me.colRapor.Name = "colRapor"
        Me.colRapor.Visible = True
        Me.colRapor.VisibleIndex = 13
        Me.colRapor.Width = 59
        '
        'GridColumn16
        '
        Me.GridColumn16.Caption = "1/1"
        Me.GridColumn16.ColumnEdit = Me.RepositoryItemTimeEdit1
        Me.GridColumn16.FieldName = "Column18"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 14
        Me.GridColumn16.Width = 59
        '
        'colDevamsizlik
        '
        Me.colDevamsizlik.Caption = "Devamsızlık"
        Me.colDevamsizlik.ColumnEdit = Me.RepositoryItemTimeEdit1
        Me.colDevamsizlik.FieldName = "DEVAMSIZ"
        Me.colDevamsizlik.Name = "colDevamsizlik"
        Me.colDevamsizlik.Visible = True
        Me.colDevamsizlik.VisibleIndex = 15
        Me.colDevamsizlik.Width = 59
        '
        'GridColumn18
        '
        Me.GridColumn18.Caption = "Geç"
        Me.GridColumn18.ColumnEdit = Me.RepositoryItemTimeEdit1
        Me.GridColumn18.FieldName = "Geç"
        Me.GridColumn18.Name = "GridColumn18"
        Me.GridColumn18.Visible = True
        Me.GridColumn18.VisibleIndex = 16
        Me.GridColumn18.Width = 59
        '
        'GridColumn19
        '
        Me.GridColumn19.Caption = "Eksik"
        Me.GridColumn19.ColumnEdit = Me.RepositoryItemTimeEdit1
        Me.GridColumn19.FieldName = "Eksik"
        Me.GridColumn19.Name = "GridColumn19"
        Me.GridColumn19.Visible = True
        Me.GridColumn19.VisibleIndex = 17
        Me.GridColumn19.Width = 59
        '
        'GridColumn20
        '
        Me.GridColumn20.Caption = "Erken"
        Me.GridColumn20.ColumnEdit = Me.RepositoryItemTimeEdit1
        Me.GridColumn20.FieldName = "Erken"
        Me.GridColumn20.Name = "GridColumn20"
        Me.GridColumn20.Visible = True
        Me.GridColumn20.VisibleIndex = 18
        Me.GridColumn20.Width = 59
        '
        'GridColumn21
        '
        Me.GridColumn21.Caption = "Devm Cez"
        Me.GridColumn21.ColumnEdit = Me.RepositoryItemTimeEdit1
        Me.GridColumn21.FieldName = "Devm Cez"
        Me.GridColumn21.Name = "GridColumn21"
        Me.GridColumn21.Visible = True
        Me.GridColumn21.VisibleIndex = 19
        Me.GridColumn21.Width = 59
        '
        'GridColumn22
        '
        Me.GridColumn22.Caption = "Geç.Ceza"
        Me.GridColumn22.ColumnEdit = Me.RepositoryItemTimeEdit1
        Me.GridColumn22.FieldName = "Geç Ceza"
        Me.GridColumn22.Name = "GridColumn22"
        Me.GridColumn22.Visible = True
        Me.GridColumn22.VisibleIndex = 20
        Me.GridColumn22.Width = 59
        '
        'GridColumn23
        '
        Me.GridColumn23.Caption = "Eksik Ceza"
        Me.GridColumn23.ColumnEdit = Me.RepositoryItemTimeEdit1
        Me.GridColumn23.FieldName = "Eksik Ceza"
        Me.GridColumn23.Name = "GridColumn23"
        Me.GridColumn23.Visible = True
        Me.GridColumn23.VisibleIndex = 21
        Me.GridColumn23.Width = 59
        '
        'GridColumn24
        '
        Me.GridColumn24.Caption = "Erken Ceza"
        Me.GridColumn24.ColumnEdit = Me.RepositoryItemTimeEdit1
        Me.GridColumn24.FieldName = "Erken Ceza"
        Me.GridColumn24.Name = "GridColumn24"
        Me.GridColumn24.Visible = True
        Me.GridColumn24.VisibleIndex = 22
        Me.GridColumn24.Width = 59
        '
        'colDurum
        '
        Me.colDurum.Caption = "Durum"
        Me.colDurum.FieldName = "Durum"
        Me.colDurum.Name = "colDurum"
        Me.colDurum.Visible = True
        Me.colDurum.VisibleIndex = 23
        Me.colDurum.Width = 59
        '
        'colGun
        '
        Me.colGun.Caption = "EVTATRO (GÜN)"
        Me.colGun.FieldName = "Gün"
        Me.colGun.Name = "colGun"
        Me.colGun.Visible = True
        Me.colGun.VisibleIndex = 24
        Me.colGun.Width = 132
        '
        'colPer
        '
        Me.colPer.Caption = "Personel Adı Soyadı"
        Me.colPer.Name = "colPer"
        Me.colPer.Width = 103
        '
        'colEksikSaat
        '
        Me.colEksikSaat.Caption = "Eksik Saat"
        Me.colEksikSaat.FieldName = "EKSIKSAAT"
        Me.colEksikSaat.Name = "colEksikSaat"
        Me.colEksikSaat.Visible = True
        Me.colEksikSaat.VisibleIndex = 10
        Me.colEksikSaat.Width = 105
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'ExcelDataSource1
        '
        Me.ExcelDataSource1.FileName = "C:\Users\user\Desktop\2024 AĞUSTOS PUANTAJ.xlsx"
        Me.ExcelDataSource1.Name = "ExcelDataSource1"
        Me.ExcelDataSource1.ResultSchemaSerializable = resources.GetString("ExcelDataSource1.ResultSchemaSerializable")
        FieldInfo1.Name = "PKNO"
        FieldInfo1.OriginalName = "PKNO"
        FieldInfo1.Type = GetType(String)
        FieldInfo2.Name = "AD"
        FieldInfo2.OriginalName = "AD"
        FieldInfo2.Type = GetType(String)
        FieldInfo3.Name = "SOYAD"
        FieldInfo3.OriginalName = "SOYAD"
        FieldInfo3.Type = GetType(String)
        FieldInfo4.Name = "Column4"
        FieldInfo4.OriginalName = "Column4"
        FieldInfo4.Type = GetType(String)
        FieldInfo5.Name = "DEPARTMAN"
        FieldInfo5.OriginalName = "DEPARTMAN"
        FieldInfo5.Type = GetType(String)
        FieldInfo6.Name = "TARIH"
        FieldInfo6.OriginalName = "TARIH"
        FieldInfo6.Type = GetType(Date)
        FieldInfo7.Name = "GIRIS"
        FieldInfo7.OriginalName = "GIRIS"
        FieldInfo7.Type = GetType(String)
        FieldInfo8.Name = "CIKIS"
        FieldInfo8.OriginalName = "CIKIS"
        FieldInfo8.Type = GetType(String)
        FieldInfo9.Name = "NÇ"
        FieldInfo9.OriginalName = "NÇ"
        FieldInfo9.Type = GetType(String)
        FieldInfo10.Name = "FAZLA"
        FieldInfo10.OriginalName = "FAZLA"
        FieldInfo10.Type = GetType(String)
        FieldInfo11.Name = "PAZAR"
        FieldInfo11.OriginalName = "PAZAR"
        FieldInfo11.Type = GetType(String)
        FieldInfo12.Name = "RESMİ"
        FieldInfo12.OriginalName = "RESMİ"
        FieldInfo12.Type = GetType(String)
        FieldInfo13.Name = "YILLIK"
        FieldInfo13.OriginalName = "YILLIK"
        FieldInfo13.Type = GetType(String)
        FieldInfo14.Name = "HafT"
        FieldInfo14.OriginalName = "HafT"
        FieldInfo14.Type = GetType(String)
        FieldInfo15.Name = "EKSIKSAAT"
        FieldInfo15.OriginalName = "EKSIKSAAT"
        FieldInfo15.Type = GetType(String)
        FieldInfo16.Name = "MAZERET"
        FieldInfo16.OriginalName = "MAZERET"
        FieldInfo16.Type = GetType(String)
        FieldInfo17.Name = "RAPOR"
        FieldInfo17.OriginalName = "RAPOR"
        FieldInfo17.Type = GetType(String)
        FieldInfo18.Name = "Column18"
        FieldInfo18.OriginalName = "Column18"
        FieldInfo18.Type = GetType(String)
        FieldInfo19.Name = "DEVAMSIZ"
        FieldInfo19.OriginalName = "DEVAMSIZ"
        FieldInfo19.Type = GetType(String)
        FieldInfo20.Name = "Geç"
        FieldInfo20.OriginalName = "Geç"
        FieldInfo20.Type = GetType(String)
        FieldInfo21.Name = "Eksik"
        FieldInfo21.OriginalName = "Eksik"
        FieldInfo21.Type = GetType(String)
        FieldInfo22.Name = "Erken"
        FieldInfo22.OriginalName = "Erken"
        FieldInfo22.Type = GetType(String)
        FieldInfo23.Name = "Devm Cez"
        FieldInfo23.OriginalName = "Devm Cez"
        FieldInfo23.Type = GetType(String)
        FieldInfo24.Name = "Geç Ceza"
        FieldInfo24.OriginalName = "Geç Ceza"
        FieldInfo24.Type = GetType(String)
        FieldInfo25.Name = "Eksik Ceza"
        FieldInfo25.OriginalName = "Eksik Ceza"
        FieldInfo25.Type = GetType(String)
        FieldInfo26.Name = "Erken Ceza"
        FieldInfo26.OriginalName = "Erken Ceza"
        FieldInfo26.Type = GetType(String)
        FieldInfo27.Name = "Durum"
        FieldInfo27.OriginalName = "Durum"
        FieldInfo27.Type = GetType(String)
        FieldInfo28.Name = "Gün"
        FieldInfo28.OriginalName = "Gün"
        FieldInfo28.Type = GetType(String)
        Me.ExcelDataSource1.Schema.AddRange(New DevExpress.DataAccess.Excel.FieldInfo() {FieldInfo1, FieldInfo2, FieldInfo3, FieldInfo4, FieldInfo5, FieldInfo6, FieldInfo7, FieldInfo8, FieldInfo9, FieldInfo10, FieldInfo11, FieldInfo12, FieldInfo13, FieldInfo14, FieldInfo15, FieldInfo16, FieldInfo17, FieldInfo18, FieldInfo19, FieldInfo20, FieldInfo21, FieldInfo22, FieldInfo23, FieldInfo24, FieldInfo25, FieldInfo26, FieldInfo27, FieldInfo28})
        ExcelWorksheetSettings1.CellRange = Nothing
        ExcelWorksheetSettings1.WorksheetIndex = Nothing
        ExcelWorksheetSettings1.WorksheetName = "Sayfa1"
        ExcelSourceOptions1.ImportSettings = ExcelWorksheetSettings1
        Me.ExcelDataSource1.SourceOptions = ExcelSourceOptions1
        '
        'FrmImport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1494, 599)
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.IconOptions.Image = My.Resources.Resources.puantaj
        Me.Name = "FrmImport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Puantaj"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secPersonel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTimeEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colPkNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secPersonel As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colAd As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSoyad As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTarih As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGiris As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTimeEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit
    Friend WithEvents colCikis As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCalismaSuresi As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFazlaMesai As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPazarMesai As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colResmiMesai As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colYillikIzin As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMazeratMesai As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRapor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn16 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDevamsizlik As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn18 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn19 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn20 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn21 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn22 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn23 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn24 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDurum As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGun As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPer As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents ExcelDataSource1 As DevExpress.DataAccess.Excel.ExcelDataSource
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents txttarih As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemDateEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem5 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem6 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents colEksikSaat As DevExpress.XtraGrid.Columns.GridColumn
End Class
