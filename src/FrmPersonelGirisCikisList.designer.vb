<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmPersonelGirisCikisList
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPersonelGirisCikisList))
        Me.RibbonPage2 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.txtay = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemDateEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.txtyil = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemDateEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.btnDisaVer = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYenile = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKapat = New DevExpress.XtraBars.BarButtonItem()
        Me.Bar3 = New DevExpress.XtraBars.Bar()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GridControlPuantaj = New DevExpress.XtraGrid.GridControl()
        Me.GridPuantaj = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn85 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGiris = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCikis = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCalismaSuresi = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTimeEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit()
        Me.colPazarMesai = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFazlaMesai = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colResmiMesai = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colYillikIzin = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRapor = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDevamsizlik = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGun = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMazeretMesai = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDurum = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colKayitNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secPersonel = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemTimeEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit2.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControlPuantaj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridPuantaj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTimeEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secPersonel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTimeEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonPage2
        '
        Me.RibbonPage2.Name = "RibbonPage2"
        Me.RibbonPage2.Text = "RibbonPage2"
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar2, Me.Bar3})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.txtay, Me.txtyil, Me.btnYenile, Me.btnKapat, Me.btnDisaVer})
        Me.BarManager1.MainMenu = Me.Bar2
        Me.BarManager1.MaxItemId = 7
        Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1, Me.RepositoryItemDateEdit1, Me.RepositoryItemDateEdit2})
        Me.BarManager1.StatusBar = Me.Bar3
        '
        'Bar2
        '
        Me.Bar2.BarName = "Main menu"
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.txtay, "", False, True, True, 145), New DevExpress.XtraBars.LinkPersistInfo(CType((DevExpress.XtraBars.BarLinkUserDefines.PaintStyle Or DevExpress.XtraBars.BarLinkUserDefines.Width), DevExpress.XtraBars.BarLinkUserDefines), Me.txtyil, "", False, True, True, 103, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDisaVer, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnYenile, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKapat, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu)})
        Me.Bar2.OptionsBar.DrawBorder = False
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.MultiLine = True
        Me.Bar2.OptionsBar.UseWholeRow = True
        Me.Bar2.Text = "Main menu"
        '
        'txtay
        '
        Me.txtay.Caption = "Ay"
        Me.txtay.Edit = Me.RepositoryItemDateEdit1
        Me.txtay.Id = 1
        Me.txtay.ImageOptions.Image = CType(resources.GetObject("txtBasTarih.ImageOptions.Image"), System.Drawing.Image)
        Me.txtay.Name = "txtay"
        Me.txtay.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'RepositoryItemDateEdit1
        '
        Me.RepositoryItemDateEdit1.AutoHeight = False
        Me.RepositoryItemDateEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.DisplayFormat.FormatString = "MM"
        Me.RepositoryItemDateEdit1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.RepositoryItemDateEdit1.EditFormat.FormatString = "MM"
        Me.RepositoryItemDateEdit1.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.RepositoryItemDateEdit1.MaskSettings.Set("mask", "MM")
        Me.RepositoryItemDateEdit1.Name = "RepositoryItemDateEdit1"
        Me.RepositoryItemDateEdit1.UseMaskAsDisplayFormat = True
        '
        'txtyil
        '
        Me.txtyil.Caption = "Yıl"
        Me.txtyil.Edit = Me.RepositoryItemDateEdit2
        Me.txtyil.Id = 3
        Me.txtyil.ImageOptions.Image = CType(resources.GetObject("txtBitTarih.ImageOptions.Image"), System.Drawing.Image)
        Me.txtyil.Name = "txtyil"
        '
        'RepositoryItemDateEdit2
        '
        Me.RepositoryItemDateEdit2.AutoHeight = False
        Me.RepositoryItemDateEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit2.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit2.DisplayFormat.FormatString = "yyyy"
        Me.RepositoryItemDateEdit2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.RepositoryItemDateEdit2.EditFormat.FormatString = "yyyy"
        Me.RepositoryItemDateEdit2.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.RepositoryItemDateEdit2.MaskSettings.Set("mask", "yyyy")
        Me.RepositoryItemDateEdit2.Name = "RepositoryItemDateEdit2"
        Me.RepositoryItemDateEdit2.UseMaskAsDisplayFormat = True
        '
        'btnDisaVer
        '
        Me.btnDisaVer.Caption = "Dışa Ver"
        Me.btnDisaVer.Id = 6
        Me.btnDisaVer.ImageOptions.Image = CType(resources.GetObject("btnDisaVer.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDisaVer.Name = "btnDisaVer"
        '
        'btnYenile
        '
        Me.btnYenile.Caption = "Yenile"
        Me.btnYenile.Id = 4
        Me.btnYenile.ImageOptions.Image = CType(resources.GetObject("btnYenile.ImageOptions.Image"), System.Drawing.Image)
        Me.btnYenile.Name = "btnYenile"
        '
        'btnKapat
        '
        Me.btnKapat.Caption = "Kapat"
        Me.btnKapat.Id = 5
        Me.btnKapat.ImageOptions.Image = CType(resources.GetObject("btnKapat.ImageOptions.Image"), System.Drawing.Image)
        Me.btnKapat.Name = "btnKapat"
        '
        'Bar3
        '
        Me.Bar3.BarName = "Status bar"
        Me.Bar3.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.Bar3.DockCol = 0
        Me.Bar3.DockRow = 0
        Me.Bar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.Bar3.OptionsBar.AllowQuickCustomization = False
        Me.Bar3.OptionsBar.DrawDragBorder = False
        Me.Bar3.OptionsBar.UseWholeRow = True
        Me.Bar3.Text = "Status bar"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1119, 28)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 529)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1119, 18)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 28)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 501)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1119, 28)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 501)
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'GridControlPuantaj
        '
        Me.GridControlPuantaj.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControlPuantaj.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GridControlPuantaj.Location = New System.Drawing.Point(0, 28)
        Me.GridControlPuantaj.MainView = Me.GridPuantaj
        Me.GridControlPuantaj.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GridControlPuantaj.MenuManager = Me.BarManager1
        Me.GridControlPuantaj.Name = "GridControlPuantaj"
        Me.GridControlPuantaj.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTimeEdit1, Me.RepositoryItemTimeEdit2, Me.secPersonel})
        Me.GridControlPuantaj.Size = New System.Drawing.Size(1119, 501)
        Me.GridControlPuantaj.TabIndex = 7
        Me.GridControlPuantaj.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridPuantaj})
        '
        'GridPuantaj
        '
        Me.GridPuantaj.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn85, Me.colGiris, Me.colCikis, Me.colCalismaSuresi, Me.colPazarMesai, Me.colFazlaMesai, Me.colResmiMesai, Me.colYillikIzin, Me.colRapor, Me.colDevamsizlik, Me.colGun, Me.colMazeretMesai, Me.colDurum, Me.colKayitNo, Me.GridColumn1})
        Me.GridPuantaj.DetailHeight = 284
        Me.GridPuantaj.GridControl = Me.GridControlPuantaj
        Me.GridPuantaj.Name = "GridPuantaj"
        Me.GridPuantaj.OptionsView.ColumnAutoWidth = False
        Me.GridPuantaj.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridPuantaj.OptionsView.EnableAppearanceEvenRow = True
        Me.GridPuantaj.OptionsView.ShowFooter = True
        Me.GridPuantaj.OptionsView.ShowGroupPanel = False
        '
        'GridColumn85
        '
        Me.GridColumn85.Caption = "Tarih"
        Me.GridColumn85.FieldName = "TARIH"
        Me.GridColumn85.Name = "GridColumn85"
        Me.GridColumn85.Visible = True
        Me.GridColumn85.VisibleIndex = 1
        Me.GridColumn85.Width = 109
        '
        'colGiris
        '
        Me.colGiris.Caption = "Giriş Saati"
        Me.colGiris.DisplayFormat.FormatString = "T"
        Me.colGiris.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colGiris.FieldName = "GIRIS"
        Me.colGiris.Name = "colGiris"
        Me.colGiris.Visible = True
        Me.colGiris.VisibleIndex = 2
        Me.colGiris.Width = 101
        '
        'colCikis
        '
        Me.colCikis.Caption = "Çıkış Saati"
        Me.colCikis.DisplayFormat.FormatString = "T"
        Me.colCikis.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colCikis.FieldName = "CIKIS"
        Me.colCikis.Name = "colCikis"
        Me.colCikis.Visible = True
        Me.colCikis.VisibleIndex = 3
        Me.colCikis.Width = 106
        '
        'colCalismaSuresi
        '
        Me.colCalismaSuresi.Caption = "Çalışma Süresi"
        Me.colCalismaSuresi.ColumnEdit = Me.RepositoryItemTimeEdit1
        Me.colCalismaSuresi.FieldName = "CALISMASURESI"
        Me.colCalismaSuresi.Name = "colCalismaSuresi"
        Me.colCalismaSuresi.OptionsColumn.ReadOnly = True
        Me.colCalismaSuresi.Visible = True
        Me.colCalismaSuresi.VisibleIndex = 4
        Me.colCalismaSuresi.Width = 133
        '
        'RepositoryItemTimeEdit1
        '
        Me.RepositoryItemTimeEdit1.AutoHeight = False
        Me.RepositoryItemTimeEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemTimeEdit1.DisplayFormat.FormatString = "T"
        Me.RepositoryItemTimeEdit1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.RepositoryItemTimeEdit1.EditFormat.FormatString = "T"
        Me.RepositoryItemTimeEdit1.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.RepositoryItemTimeEdit1.MaskSettings.Set("mask", "t")
        Me.RepositoryItemTimeEdit1.Name = "RepositoryItemTimeEdit1"
        Me.RepositoryItemTimeEdit1.UseMaskAsDisplayFormat = True
        '
        'colPazarMesai
        '
        Me.colPazarMesai.Caption = "Pazar Mesai"
        Me.colPazarMesai.FieldName = "PAZARMESAI"
        Me.colPazarMesai.Name = "colPazarMesai"
        Me.colPazarMesai.Visible = True
        Me.colPazarMesai.VisibleIndex = 6
        Me.colPazarMesai.Width = 120
        '
        'colFazlaMesai
        '
        Me.colFazlaMesai.Caption = "Fazla Mesai"
        Me.colFazlaMesai.FieldName = "FAZLAMESAI"
        Me.colFazlaMesai.Name = "colFazlaMesai"
        Me.colFazlaMesai.Visible = True
        Me.colFazlaMesai.VisibleIndex = 5
        Me.colFazlaMesai.Width = 100
        '
        'colResmiMesai
        '
        Me.colResmiMesai.Caption = "Resmi Tatil"
        Me.colResmiMesai.FieldName = "RESMITATIL"
        Me.colResmiMesai.Name = "colResmiMesai"
        Me.colResmiMesai.Visible = True
        Me.colResmiMesai.VisibleIndex = 7
        Me.colResmiMesai.Width = 95
        '
        'colYillikIzin
        '
        Me.colYillikIzin.Caption = "Yıllık İzin"
        Me.colYillikIzin.FieldName = "YILLIKIZIN"
        Me.colYillikIzin.Name = "colYillikIzin"
        Me.colYillikIzin.Visible = True
        Me.colYillikIzin.VisibleIndex = 8
        Me.colYillikIzin.Width = 105
        '
        'colRapor
        '
        Me.colRapor.Caption = "Rapor"
        Me.colRapor.FieldName = "RAPOR2"
        Me.colRapor.Name = "colRapor"
        Me.colRapor.Visible = True
        Me.colRapor.VisibleIndex = 10
        Me.colRapor.Width = 126
        '
        'colDevamsizlik
        '
        Me.colDevamsizlik.Caption = "Devamsızlık"
        Me.colDevamsizlik.FieldName = "DEVAMSIZLIK"
        Me.colDevamsizlik.Name = "colDevamsizlik"
        Me.colDevamsizlik.Visible = True
        Me.colDevamsizlik.VisibleIndex = 11
        Me.colDevamsizlik.Width = 105
        '
        'colGun
        '
        Me.colGun.Caption = "Gün"
        Me.colGun.FieldName = "GUN2"
        Me.colGun.Name = "colGun"
        Me.colGun.Visible = True
        Me.colGun.VisibleIndex = 13
        Me.colGun.Width = 112
        '
        'colMazeretMesai
        '
        Me.colMazeretMesai.Caption = "Mazeret"
        Me.colMazeretMesai.FieldName = "MAZERET"
        Me.colMazeretMesai.Name = "colMazeretMesai"
        Me.colMazeretMesai.Visible = True
        Me.colMazeretMesai.VisibleIndex = 9
        Me.colMazeretMesai.Width = 114
        '
        'colDurum
        '
        Me.colDurum.Caption = "Durum"
        Me.colDurum.FieldName = "DURUM"
        Me.colDurum.Name = "colDurum"
        Me.colDurum.Visible = True
        Me.colDurum.VisibleIndex = 12
        Me.colDurum.Width = 103
        '
        'colKayitNo
        '
        Me.colKayitNo.Caption = "Kayıt No"
        Me.colKayitNo.FieldName = "FISNO"
        Me.colKayitNo.Name = "colKayitNo"
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Personel"
        Me.GridColumn1.ColumnEdit = Me.secPersonel
        Me.GridColumn1.FieldName = "PKNO"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 108
        '
        'secPersonel
        '
        Me.secPersonel.AutoHeight = False
        Me.secPersonel.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secPersonel.Name = "secPersonel"
        '
        'RepositoryItemTimeEdit2
        '
        Me.RepositoryItemTimeEdit2.AutoHeight = False
        Me.RepositoryItemTimeEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemTimeEdit2.Name = "RepositoryItemTimeEdit2"
        '
        'FrmPersonelGirisCikisList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1119, 547)
        Me.Controls.Add(Me.GridControlPuantaj)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.IconOptions.Image = CType(resources.GetObject("FrmPersonelGirisCikisList.IconOptions.Image"), System.Drawing.Image)
        Me.Name = "FrmPersonelGirisCikisList"
        Me.Text = "Personel Giriş-Çıkış Listesi"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit2.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControlPuantaj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridPuantaj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTimeEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secPersonel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTimeEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents RibbonPage2 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents Bar3 As DevExpress.XtraBars.Bar
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents txtay As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemDateEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents txtyil As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemDateEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents btnYenile As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnKapat As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridControlPuantaj As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridPuantaj As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn85 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGiris As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCikis As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCalismaSuresi As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTimeEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit
    Friend WithEvents colPazarMesai As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFazlaMesai As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colResmiMesai As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colYillikIzin As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRapor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDevamsizlik As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGun As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMazeretMesai As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDurum As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colKayitNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTimeEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit
    Friend WithEvents btnDisaVer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secPersonel As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
End Class
