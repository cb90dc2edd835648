Partial Class FrmGenelTanimlar
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmGenelTanimlar))
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.btnKaydet = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYeni = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSil = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKapat = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabDepartman = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridViewDepartman = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDepartmanId = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDepartmanAdi = New DevExpress.XtraEditors.TextEdit()
        Me.tabAltDepartman = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.GridViewAltDepartman = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtAltDepartmanId = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtAltDepartmanAdi = New DevExpress.XtraEditors.TextEdit()
        Me.tabGorevler = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControl3 = New DevExpress.XtraGrid.GridControl()
        Me.GridViewGorevler = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.txtGorevId = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.txtGorevAdi = New DevExpress.XtraEditors.TextEdit()
        Me.tabServisler = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControl4 = New DevExpress.XtraGrid.GridControl()
        Me.GridViewServisler = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.txtServisId = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.txtServisAdı = New DevExpress.XtraEditors.TextEdit()
        Me.tabDurum = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControl5 = New DevExpress.XtraGrid.GridControl()
        Me.GridViewDurumlar = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GroupControl5 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDurumId = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDurumAdi = New DevExpress.XtraEditors.TextEdit()
        Me.tabFirma = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControl6 = New DevExpress.XtraGrid.GridControl()
        Me.GridViewFirma = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GroupControl6 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.txtFirmaVergiNo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.txtFirmaFax = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.txtFirmaTelefon = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.txtFirmaIlce = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.txtFirmaIl = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.txtFirmaAdres = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.txtFirmaId = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl47 = New DevExpress.XtraEditors.LabelControl()
        Me.txtFirmaAdi = New DevExpress.XtraEditors.TextEdit()
        Me.tabBordro = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControl7 = New DevExpress.XtraGrid.GridControl()
        Me.GridViewBordro = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn20 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn21 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn22 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn23 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn24 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn25 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secKisiselBordro = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GroupControl7 = New DevExpress.XtraEditors.GroupControl()
        Me.txtKisisel = New DevExpress.XtraEditors.CheckEdit()
        Me.cmbAlan = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.label99 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.txtKatsayi = New DevExpress.XtraEditors.SpinEdit()
        Me.cmbBordroAlanTuru = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.txtBordroKisaAdi = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.txtBordroAlanId = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.txtBordroAlanAdi = New DevExpress.XtraEditors.TextEdit()
        Me.tabDonem = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControl8 = New DevExpress.XtraGrid.GridControl()
        Me.GridViewDonem = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn26 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn27 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn28 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn29 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn30 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn31 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn32 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn33 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn34 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn35 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn36 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GroupControl8 = New DevExpress.XtraEditors.GroupControl()
        Me.txtDonemCalismaFazlaligiGun = New DevExpress.XtraEditors.SpinEdit()
        Me.txtDonemCalismaEksigiGun = New DevExpress.XtraEditors.SpinEdit()
        Me.txtDonemCalismaFazlaligi = New DevExpress.XtraEditors.TextEdit()
        Me.txtDonemCikarilacagiAlan = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl31 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl32 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl33 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDonemCalismaEksigi = New DevExpress.XtraEditors.TextEdit()
        Me.txtDonemEklenecegiAlan = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl29 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDonemBitTar = New DevExpress.XtraEditors.DateEdit()
        Me.txtDonemBasTar = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl27 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDonemId = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl28 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDonemAdi = New DevExpress.XtraEditors.TextEdit()
        Me.txtDonemGrubu = New DevExpress.XtraEditors.LookUpEdit()
        Me.tabKesintiKazanc = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControl9 = New DevExpress.XtraGrid.GridControl()
        Me.GridViewKesinti = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn37 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn38 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn39 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secHesaplamadaEksi = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GroupControl9 = New DevExpress.XtraEditors.GroupControl()
        Me.chkHesaplamaDikkat = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl38 = New DevExpress.XtraEditors.LabelControl()
        Me.txtKesintiId = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl39 = New DevExpress.XtraEditors.LabelControl()
        Me.txtKesintiTuru = New DevExpress.XtraEditors.TextEdit()
        Me.tabTatiller = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControl10 = New DevExpress.XtraGrid.GridControl()
        Me.GridViewTatil = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GroupControl10 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl36 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTatilKisaAdi = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControl11 = New DevExpress.XtraEditors.GroupControl()
        Me.radioCalismaHesaplamaTuru = New DevExpress.XtraEditors.RadioGroup()
        Me.LabelControl35 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTatilCalismaGun = New DevExpress.XtraEditors.SpinEdit()
        Me.txtTatilBordroAlani = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl34 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTatilHakedilenSure = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl40 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl41 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl45 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTatilId = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl46 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTatilAdi = New DevExpress.XtraEditors.TextEdit()
        Me.GridColumn40 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn41 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn42 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn43 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn44 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn45 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn46 = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabDepartman.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewDepartman, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.txtDepartmanId.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDepartmanAdi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabAltDepartman.SuspendLayout()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewAltDepartman, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.txtAltDepartmanId.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAltDepartmanAdi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabGorevler.SuspendLayout()
        CType(Me.GridControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewGorevler, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.txtGorevId.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGorevAdi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabServisler.SuspendLayout()
        CType(Me.GridControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewServisler, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        CType(Me.txtServisId.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtServisAdı.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabDurum.SuspendLayout()
        CType(Me.GridControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewDurumlar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl5.SuspendLayout()
        CType(Me.txtDurumId.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDurumAdi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabFirma.SuspendLayout()
        CType(Me.GridControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewFirma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl6.SuspendLayout()
        CType(Me.txtFirmaVergiNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFirmaFax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFirmaTelefon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFirmaIlce.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFirmaIl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFirmaAdres.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFirmaId.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFirmaAdi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabBordro.SuspendLayout()
        CType(Me.GridControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewBordro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secKisiselBordro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl7.SuspendLayout()
        CType(Me.txtKisisel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbAlan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKatsayi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBordroAlanTuru.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBordroKisaAdi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBordroAlanId.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBordroAlanAdi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabDonem.SuspendLayout()
        CType(Me.GridControl8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewDonem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl8.SuspendLayout()
        CType(Me.txtDonemCalismaFazlaligiGun.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDonemCalismaEksigiGun.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDonemCalismaFazlaligi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDonemCikarilacagiAlan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDonemCalismaEksigi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDonemEklenecegiAlan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDonemBitTar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDonemBitTar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDonemBasTar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDonemBasTar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDonemId.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDonemAdi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDonemGrubu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabKesintiKazanc.SuspendLayout()
        CType(Me.GridControl9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewKesinti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secHesaplamadaEksi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl9.SuspendLayout()
        CType(Me.chkHesaplamaDikkat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKesintiId.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKesintiTuru.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabTatiller.SuspendLayout()
        CType(Me.GridControl10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewTatil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl10.SuspendLayout()
        CType(Me.txtTatilKisaAdi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl11.SuspendLayout()
        CType(Me.radioCalismaHesaplamaTuru.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTatilCalismaGun.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTatilBordroAlani.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTatilHakedilenSure.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTatilId.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTatilAdi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnKaydet, Me.btnYeni, Me.btnSil, Me.btnKapat})
        Me.BarManager1.MainMenu = Me.Bar2
        Me.BarManager1.MaxItemId = 4
        '
        'Bar2
        '
        Me.Bar2.BarName = "Main menu"
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKaydet, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnYeni, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSil, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKapat, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar2.OptionsBar.AllowQuickCustomization = False
        Me.Bar2.OptionsBar.DrawBorder = False
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.MultiLine = True
        Me.Bar2.OptionsBar.UseWholeRow = True
        Me.Bar2.Text = "Main menu"
        '
        'btnKaydet
        '
        Me.btnKaydet.Caption = "Kaydet"
        Me.btnKaydet.Id = 0
        Me.btnKaydet.ImageOptions.Image = CType(resources.GetObject("btnKaydet.ImageOptions.Image"), System.Drawing.Image)
        Me.btnKaydet.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnKaydet.Name = "btnKaydet"
        '
        'btnYeni
        '
        Me.btnYeni.Caption = "Yeni"
        Me.btnYeni.Id = 1
        Me.btnYeni.ImageOptions.Image = CType(resources.GetObject("btnYeni.ImageOptions.Image"), System.Drawing.Image)
        Me.btnYeni.Name = "btnYeni"
        '
        'btnSil
        '
        Me.btnSil.Caption = "Sil"
        Me.btnSil.Id = 2
        Me.btnSil.ImageOptions.Image = CType(resources.GetObject("btnSil.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSil.Name = "btnSil"
        '
        'btnKapat
        '
        Me.btnKapat.Caption = "Kapat"
        Me.btnKapat.Id = 3
        Me.btnKapat.ImageOptions.Image = CType(resources.GetObject("btnKapat.ImageOptions.Image"), System.Drawing.Image)
        Me.btnKapat.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Escape)
        Me.btnKapat.Name = "btnKapat"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1039, 24)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 455)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1039, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 24)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 431)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1039, 24)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 431)
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 24)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.tabDepartman
        Me.XtraTabControl1.Size = New System.Drawing.Size(1039, 431)
        Me.XtraTabControl1.TabIndex = 4
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabDepartman, Me.tabAltDepartman, Me.tabGorevler, Me.tabServisler, Me.tabDurum, Me.tabFirma, Me.tabBordro, Me.tabDonem, Me.tabKesintiKazanc, Me.tabTatiller})
        '
        'tabDepartman
        '
        Me.tabDepartman.Controls.Add(Me.GridControl1)
        Me.tabDepartman.Controls.Add(Me.GroupControl1)
        Me.tabDepartman.Name = "tabDepartman"
        Me.tabDepartman.Size = New System.Drawing.Size(1037, 406)
        Me.tabDepartman.Text = "Departman"
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 73)
        Me.GridControl1.MainView = Me.GridViewDepartman
        Me.GridControl1.MenuManager = Me.BarManager1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(1037, 333)
        Me.GridControl1.TabIndex = 1
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewDepartman})
        '
        'GridViewDepartman
        '
        Me.GridViewDepartman.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn2, Me.GridColumn1})
        Me.GridViewDepartman.GridControl = Me.GridControl1
        Me.GridViewDepartman.Name = "GridViewDepartman"
        Me.GridViewDepartman.OptionsView.ShowGroupPanel = False
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Id"
        Me.GridColumn2.FieldName = "TANDEPID"
        Me.GridColumn2.Name = "GridColumn2"
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Departman Adı"
        Me.GridColumn1.FieldName = "TANDEPACIK"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Controls.Add(Me.txtDepartmanId)
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Controls.Add(Me.txtDepartmanAdi)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.ShowCaption = False
        Me.GroupControl1.Size = New System.Drawing.Size(1037, 73)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "GroupControl1"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(12, 9)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(66, 13)
        Me.LabelControl2.TabIndex = 10
        Me.LabelControl2.Text = "Departman Id"
        '
        'txtDepartmanId
        '
        Me.txtDepartmanId.Enabled = False
        Me.txtDepartmanId.Location = New System.Drawing.Point(89, 5)
        Me.txtDepartmanId.MenuManager = Me.BarManager1
        Me.txtDepartmanId.Name = "txtDepartmanId"
        Me.txtDepartmanId.Size = New System.Drawing.Size(171, 20)
        Me.txtDepartmanId.TabIndex = 11
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 35)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(71, 13)
        Me.LabelControl1.TabIndex = 8
        Me.LabelControl1.Text = "Departman Adı"
        '
        'txtDepartmanAdi
        '
        Me.txtDepartmanAdi.Location = New System.Drawing.Point(89, 31)
        Me.txtDepartmanAdi.MenuManager = Me.BarManager1
        Me.txtDepartmanAdi.Name = "txtDepartmanAdi"
        Me.txtDepartmanAdi.Size = New System.Drawing.Size(171, 20)
        Me.txtDepartmanAdi.TabIndex = 9
        '
        'tabAltDepartman
        '
        Me.tabAltDepartman.Controls.Add(Me.GridControl2)
        Me.tabAltDepartman.Controls.Add(Me.GroupControl2)
        Me.tabAltDepartman.Name = "tabAltDepartman"
        Me.tabAltDepartman.Size = New System.Drawing.Size(1037, 406)
        Me.tabAltDepartman.Text = "Alt Departman"
        '
        'GridControl2
        '
        Me.GridControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl2.Location = New System.Drawing.Point(0, 73)
        Me.GridControl2.MainView = Me.GridViewAltDepartman
        Me.GridControl2.MenuManager = Me.BarManager1
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.Size = New System.Drawing.Size(1037, 333)
        Me.GridControl2.TabIndex = 3
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewAltDepartman})
        '
        'GridViewAltDepartman
        '
        Me.GridViewAltDepartman.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn3, Me.GridColumn4})
        Me.GridViewAltDepartman.GridControl = Me.GridControl2
        Me.GridViewAltDepartman.Name = "GridViewAltDepartman"
        Me.GridViewAltDepartman.OptionsView.ShowGroupPanel = False
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Id"
        Me.GridColumn3.FieldName = "ID"
        Me.GridColumn3.Name = "GridColumn3"
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Alt Departman Adı"
        Me.GridColumn4.FieldName = "ADI"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 0
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.LabelControl3)
        Me.GroupControl2.Controls.Add(Me.txtAltDepartmanId)
        Me.GroupControl2.Controls.Add(Me.LabelControl4)
        Me.GroupControl2.Controls.Add(Me.txtAltDepartmanAdi)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl2.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.ShowCaption = False
        Me.GroupControl2.Size = New System.Drawing.Size(1037, 73)
        Me.GroupControl2.TabIndex = 2
        Me.GroupControl2.Text = "GroupControl2"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(12, 9)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(82, 13)
        Me.LabelControl3.TabIndex = 10
        Me.LabelControl3.Text = "Alt Departman Id"
        '
        'txtAltDepartmanId
        '
        Me.txtAltDepartmanId.Enabled = False
        Me.txtAltDepartmanId.Location = New System.Drawing.Point(105, 5)
        Me.txtAltDepartmanId.MenuManager = Me.BarManager1
        Me.txtAltDepartmanId.Name = "txtAltDepartmanId"
        Me.txtAltDepartmanId.Size = New System.Drawing.Size(171, 20)
        Me.txtAltDepartmanId.TabIndex = 11
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(12, 35)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(87, 13)
        Me.LabelControl4.TabIndex = 8
        Me.LabelControl4.Text = "Alt Departman Adı"
        '
        'txtAltDepartmanAdi
        '
        Me.txtAltDepartmanAdi.Location = New System.Drawing.Point(105, 31)
        Me.txtAltDepartmanAdi.MenuManager = Me.BarManager1
        Me.txtAltDepartmanAdi.Name = "txtAltDepartmanAdi"
        Me.txtAltDepartmanAdi.Size = New System.Drawing.Size(171, 20)
        Me.txtAltDepartmanAdi.TabIndex = 9
        '
        'tabGorevler
        '
        Me.tabGorevler.Controls.Add(Me.GridControl3)
        Me.tabGorevler.Controls.Add(Me.GroupControl3)
        Me.tabGorevler.Name = "tabGorevler"
        Me.tabGorevler.Size = New System.Drawing.Size(1037, 406)
        Me.tabGorevler.Text = "Görevler "
        '
        'GridControl3
        '
        Me.GridControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl3.Location = New System.Drawing.Point(0, 73)
        Me.GridControl3.MainView = Me.GridViewGorevler
        Me.GridControl3.MenuManager = Me.BarManager1
        Me.GridControl3.Name = "GridControl3"
        Me.GridControl3.Size = New System.Drawing.Size(1037, 333)
        Me.GridControl3.TabIndex = 5
        Me.GridControl3.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewGorevler})
        '
        'GridViewGorevler
        '
        Me.GridViewGorevler.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn5, Me.GridColumn6})
        Me.GridViewGorevler.GridControl = Me.GridControl3
        Me.GridViewGorevler.Name = "GridViewGorevler"
        Me.GridViewGorevler.OptionsView.ShowGroupPanel = False
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Id"
        Me.GridColumn5.FieldName = "ID"
        Me.GridColumn5.Name = "GridColumn5"
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Görev Adı"
        Me.GridColumn6.FieldName = "ADI"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 0
        '
        'GroupControl3
        '
        Me.GroupControl3.Controls.Add(Me.LabelControl5)
        Me.GroupControl3.Controls.Add(Me.txtGorevId)
        Me.GroupControl3.Controls.Add(Me.LabelControl6)
        Me.GroupControl3.Controls.Add(Me.txtGorevAdi)
        Me.GroupControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl3.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.ShowCaption = False
        Me.GroupControl3.Size = New System.Drawing.Size(1037, 73)
        Me.GroupControl3.TabIndex = 4
        Me.GroupControl3.Text = "GroupControl3"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(12, 9)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(42, 13)
        Me.LabelControl5.TabIndex = 10
        Me.LabelControl5.Text = "Görev Id"
        '
        'txtGorevId
        '
        Me.txtGorevId.Enabled = False
        Me.txtGorevId.Location = New System.Drawing.Point(72, 5)
        Me.txtGorevId.MenuManager = Me.BarManager1
        Me.txtGorevId.Name = "txtGorevId"
        Me.txtGorevId.Size = New System.Drawing.Size(171, 20)
        Me.txtGorevId.TabIndex = 11
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(12, 35)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(47, 13)
        Me.LabelControl6.TabIndex = 8
        Me.LabelControl6.Text = "Görev Adı"
        '
        'txtGorevAdi
        '
        Me.txtGorevAdi.Location = New System.Drawing.Point(72, 31)
        Me.txtGorevAdi.MenuManager = Me.BarManager1
        Me.txtGorevAdi.Name = "txtGorevAdi"
        Me.txtGorevAdi.Size = New System.Drawing.Size(171, 20)
        Me.txtGorevAdi.TabIndex = 9
        '
        'tabServisler
        '
        Me.tabServisler.Controls.Add(Me.GridControl4)
        Me.tabServisler.Controls.Add(Me.GroupControl4)
        Me.tabServisler.Name = "tabServisler"
        Me.tabServisler.Size = New System.Drawing.Size(1037, 406)
        Me.tabServisler.Text = "Servisler"
        '
        'GridControl4
        '
        Me.GridControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl4.Location = New System.Drawing.Point(0, 73)
        Me.GridControl4.MainView = Me.GridViewServisler
        Me.GridControl4.MenuManager = Me.BarManager1
        Me.GridControl4.Name = "GridControl4"
        Me.GridControl4.Size = New System.Drawing.Size(1037, 333)
        Me.GridControl4.TabIndex = 7
        Me.GridControl4.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewServisler})
        '
        'GridViewServisler
        '
        Me.GridViewServisler.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn7, Me.GridColumn8})
        Me.GridViewServisler.GridControl = Me.GridControl4
        Me.GridViewServisler.Name = "GridViewServisler"
        Me.GridViewServisler.OptionsView.ShowGroupPanel = False
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Id"
        Me.GridColumn7.FieldName = "ID"
        Me.GridColumn7.Name = "GridColumn7"
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Servis Adı"
        Me.GridColumn8.FieldName = "ADI"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 0
        '
        'GroupControl4
        '
        Me.GroupControl4.Controls.Add(Me.LabelControl7)
        Me.GroupControl4.Controls.Add(Me.txtServisId)
        Me.GroupControl4.Controls.Add(Me.LabelControl8)
        Me.GroupControl4.Controls.Add(Me.txtServisAdı)
        Me.GroupControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl4.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.ShowCaption = False
        Me.GroupControl4.Size = New System.Drawing.Size(1037, 73)
        Me.GroupControl4.TabIndex = 6
        Me.GroupControl4.Text = "GroupControl4"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(12, 9)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(42, 13)
        Me.LabelControl7.TabIndex = 10
        Me.LabelControl7.Text = "Servis Id"
        '
        'txtServisId
        '
        Me.txtServisId.Enabled = False
        Me.txtServisId.Location = New System.Drawing.Point(72, 5)
        Me.txtServisId.MenuManager = Me.BarManager1
        Me.txtServisId.Name = "txtServisId"
        Me.txtServisId.Size = New System.Drawing.Size(171, 20)
        Me.txtServisId.TabIndex = 11
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(12, 35)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(47, 13)
        Me.LabelControl8.TabIndex = 8
        Me.LabelControl8.Text = "Servis Adı"
        '
        'txtServisAdı
        '
        Me.txtServisAdı.Location = New System.Drawing.Point(72, 31)
        Me.txtServisAdı.MenuManager = Me.BarManager1
        Me.txtServisAdı.Name = "txtServisAdı"
        Me.txtServisAdı.Size = New System.Drawing.Size(171, 20)
        Me.txtServisAdı.TabIndex = 9
        '
        'tabDurum
        '
        Me.tabDurum.Controls.Add(Me.GridControl5)
        Me.tabDurum.Controls.Add(Me.GroupControl5)
        Me.tabDurum.Name = "tabDurum"
        Me.tabDurum.Size = New System.Drawing.Size(1037, 406)
        Me.tabDurum.Text = "Durum"
        '
        'GridControl5
        '
        Me.GridControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl5.Location = New System.Drawing.Point(0, 73)
        Me.GridControl5.MainView = Me.GridViewDurumlar
        Me.GridControl5.MenuManager = Me.BarManager1
        Me.GridControl5.Name = "GridControl5"
        Me.GridControl5.Size = New System.Drawing.Size(1037, 333)
        Me.GridControl5.TabIndex = 3
        Me.GridControl5.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewDurumlar})
        '
        'GridViewDurumlar
        '
        Me.GridViewDurumlar.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn9, Me.GridColumn10})
        Me.GridViewDurumlar.GridControl = Me.GridControl5
        Me.GridViewDurumlar.Name = "GridViewDurumlar"
        Me.GridViewDurumlar.OptionsView.ShowGroupPanel = False
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Id"
        Me.GridColumn9.FieldName = "ID"
        Me.GridColumn9.Name = "GridColumn9"
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "Durum Adı"
        Me.GridColumn10.FieldName = "ADI"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 0
        '
        'GroupControl5
        '
        Me.GroupControl5.Controls.Add(Me.LabelControl9)
        Me.GroupControl5.Controls.Add(Me.txtDurumId)
        Me.GroupControl5.Controls.Add(Me.LabelControl10)
        Me.GroupControl5.Controls.Add(Me.txtDurumAdi)
        Me.GroupControl5.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl5.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.ShowCaption = False
        Me.GroupControl5.Size = New System.Drawing.Size(1037, 73)
        Me.GroupControl5.TabIndex = 2
        Me.GroupControl5.Text = "GroupControl5"
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(12, 9)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(44, 13)
        Me.LabelControl9.TabIndex = 10
        Me.LabelControl9.Text = "Durum Id"
        '
        'txtDurumId
        '
        Me.txtDurumId.Enabled = False
        Me.txtDurumId.Location = New System.Drawing.Point(89, 5)
        Me.txtDurumId.MenuManager = Me.BarManager1
        Me.txtDurumId.Name = "txtDurumId"
        Me.txtDurumId.Size = New System.Drawing.Size(171, 20)
        Me.txtDurumId.TabIndex = 11
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(12, 35)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(49, 13)
        Me.LabelControl10.TabIndex = 8
        Me.LabelControl10.Text = "Durum Adı"
        '
        'txtDurumAdi
        '
        Me.txtDurumAdi.Location = New System.Drawing.Point(89, 31)
        Me.txtDurumAdi.MenuManager = Me.BarManager1
        Me.txtDurumAdi.Name = "txtDurumAdi"
        Me.txtDurumAdi.Size = New System.Drawing.Size(171, 20)
        Me.txtDurumAdi.TabIndex = 9
        '
        'tabFirma
        '
        Me.tabFirma.Controls.Add(Me.GridControl6)
        Me.tabFirma.Controls.Add(Me.GroupControl6)
        Me.tabFirma.Name = "tabFirma"
        Me.tabFirma.Size = New System.Drawing.Size(1037, 406)
        Me.tabFirma.Text = "Firma"
        '
        'GridControl6
        '
        Me.GridControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl6.Location = New System.Drawing.Point(0, 120)
        Me.GridControl6.MainView = Me.GridViewFirma
        Me.GridControl6.MenuManager = Me.BarManager1
        Me.GridControl6.Name = "GridControl6"
        Me.GridControl6.Size = New System.Drawing.Size(1037, 286)
        Me.GridControl6.TabIndex = 5
        Me.GridControl6.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewFirma})
        '
        'GridViewFirma
        '
        Me.GridViewFirma.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn11, Me.GridColumn12, Me.GridColumn13, Me.GridColumn14, Me.GridColumn15, Me.GridColumn16, Me.GridColumn17, Me.GridColumn18})
        Me.GridViewFirma.GridControl = Me.GridControl6
        Me.GridViewFirma.Name = "GridViewFirma"
        Me.GridViewFirma.OptionsView.ShowGroupPanel = False
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "Id"
        Me.GridColumn11.FieldName = "SIRID"
        Me.GridColumn11.Name = "GridColumn11"
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "Firma Adı"
        Me.GridColumn12.FieldName = "SIRAD"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 0
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "Adres"
        Me.GridColumn13.FieldName = "SIRADRES"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 1
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "İl"
        Me.GridColumn14.FieldName = "SIRIL"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 2
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "İlçe"
        Me.GridColumn15.FieldName = "SIRILCE"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 3
        '
        'GridColumn16
        '
        Me.GridColumn16.Caption = "Telefon"
        Me.GridColumn16.FieldName = "SIRTEL"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 4
        '
        'GridColumn17
        '
        Me.GridColumn17.Caption = "Faks"
        Me.GridColumn17.FieldName = "SIRFAKS"
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.Visible = True
        Me.GridColumn17.VisibleIndex = 5
        '
        'GridColumn18
        '
        Me.GridColumn18.Caption = "Vergi Numarası"
        Me.GridColumn18.FieldName = "SIRVERHESNO"
        Me.GridColumn18.Name = "GridColumn18"
        Me.GridColumn18.Visible = True
        Me.GridColumn18.VisibleIndex = 6
        '
        'GroupControl6
        '
        Me.GroupControl6.Controls.Add(Me.LabelControl18)
        Me.GroupControl6.Controls.Add(Me.txtFirmaVergiNo)
        Me.GroupControl6.Controls.Add(Me.LabelControl15)
        Me.GroupControl6.Controls.Add(Me.txtFirmaFax)
        Me.GroupControl6.Controls.Add(Me.LabelControl16)
        Me.GroupControl6.Controls.Add(Me.txtFirmaTelefon)
        Me.GroupControl6.Controls.Add(Me.LabelControl14)
        Me.GroupControl6.Controls.Add(Me.txtFirmaIlce)
        Me.GroupControl6.Controls.Add(Me.LabelControl13)
        Me.GroupControl6.Controls.Add(Me.txtFirmaIl)
        Me.GroupControl6.Controls.Add(Me.LabelControl12)
        Me.GroupControl6.Controls.Add(Me.txtFirmaAdres)
        Me.GroupControl6.Controls.Add(Me.LabelControl11)
        Me.GroupControl6.Controls.Add(Me.txtFirmaId)
        Me.GroupControl6.Controls.Add(Me.LabelControl47)
        Me.GroupControl6.Controls.Add(Me.txtFirmaAdi)
        Me.GroupControl6.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl6.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl6.Name = "GroupControl6"
        Me.GroupControl6.ShowCaption = False
        Me.GroupControl6.Size = New System.Drawing.Size(1037, 120)
        Me.GroupControl6.TabIndex = 4
        Me.GroupControl6.Text = "GroupControl6"
        '
        'LabelControl18
        '
        Me.LabelControl18.Location = New System.Drawing.Point(413, 35)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(71, 13)
        Me.LabelControl18.TabIndex = 22
        Me.LabelControl18.Text = "Vergi Numarası"
        '
        'txtFirmaVergiNo
        '
        Me.txtFirmaVergiNo.Location = New System.Drawing.Point(490, 31)
        Me.txtFirmaVergiNo.MenuManager = Me.BarManager1
        Me.txtFirmaVergiNo.Name = "txtFirmaVergiNo"
        Me.txtFirmaVergiNo.Size = New System.Drawing.Size(168, 20)
        Me.txtFirmaVergiNo.TabIndex = 23
        '
        'LabelControl15
        '
        Me.LabelControl15.Location = New System.Drawing.Point(663, 91)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(18, 13)
        Me.LabelControl15.TabIndex = 20
        Me.LabelControl15.Text = "Fax"
        '
        'txtFirmaFax
        '
        Me.txtFirmaFax.Location = New System.Drawing.Point(687, 87)
        Me.txtFirmaFax.MenuManager = Me.BarManager1
        Me.txtFirmaFax.Name = "txtFirmaFax"
        Me.txtFirmaFax.Size = New System.Drawing.Size(87, 20)
        Me.txtFirmaFax.TabIndex = 21
        '
        'LabelControl16
        '
        Me.LabelControl16.Location = New System.Drawing.Point(448, 91)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(36, 13)
        Me.LabelControl16.TabIndex = 18
        Me.LabelControl16.Text = "Telefon"
        '
        'txtFirmaTelefon
        '
        Me.txtFirmaTelefon.Location = New System.Drawing.Point(490, 87)
        Me.txtFirmaTelefon.MenuManager = Me.BarManager1
        Me.txtFirmaTelefon.Name = "txtFirmaTelefon"
        Me.txtFirmaTelefon.Size = New System.Drawing.Size(168, 20)
        Me.txtFirmaTelefon.TabIndex = 19
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(664, 63)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(17, 13)
        Me.LabelControl14.TabIndex = 16
        Me.LabelControl14.Text = "İlçe"
        '
        'txtFirmaIlce
        '
        Me.txtFirmaIlce.Location = New System.Drawing.Point(687, 59)
        Me.txtFirmaIlce.MenuManager = Me.BarManager1
        Me.txtFirmaIlce.Name = "txtFirmaIlce"
        Me.txtFirmaIlce.Size = New System.Drawing.Size(87, 20)
        Me.txtFirmaIlce.TabIndex = 17
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(478, 63)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(6, 13)
        Me.LabelControl13.TabIndex = 14
        Me.LabelControl13.Text = "İl"
        '
        'txtFirmaIl
        '
        Me.txtFirmaIl.Location = New System.Drawing.Point(490, 59)
        Me.txtFirmaIl.MenuManager = Me.BarManager1
        Me.txtFirmaIl.Name = "txtFirmaIl"
        Me.txtFirmaIl.Size = New System.Drawing.Size(168, 20)
        Me.txtFirmaIl.TabIndex = 15
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(12, 63)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(28, 13)
        Me.LabelControl12.TabIndex = 12
        Me.LabelControl12.Text = "Adres"
        '
        'txtFirmaAdres
        '
        Me.txtFirmaAdres.Location = New System.Drawing.Point(89, 59)
        Me.txtFirmaAdres.MenuManager = Me.BarManager1
        Me.txtFirmaAdres.Name = "txtFirmaAdres"
        Me.txtFirmaAdres.Size = New System.Drawing.Size(318, 20)
        Me.txtFirmaAdres.TabIndex = 13
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(12, 9)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(39, 13)
        Me.LabelControl11.TabIndex = 10
        Me.LabelControl11.Text = "Firma Id"
        '
        'txtFirmaId
        '
        Me.txtFirmaId.Enabled = False
        Me.txtFirmaId.Location = New System.Drawing.Point(89, 5)
        Me.txtFirmaId.MenuManager = Me.BarManager1
        Me.txtFirmaId.Name = "txtFirmaId"
        Me.txtFirmaId.Size = New System.Drawing.Size(171, 20)
        Me.txtFirmaId.TabIndex = 11
        '
        'LabelControl47
        '
        Me.LabelControl47.Location = New System.Drawing.Point(12, 35)
        Me.LabelControl47.Name = "LabelControl47"
        Me.LabelControl47.Size = New System.Drawing.Size(44, 13)
        Me.LabelControl47.TabIndex = 8
        Me.LabelControl47.Text = "Firma Adı"
        '
        'txtFirmaAdi
        '
        Me.txtFirmaAdi.Location = New System.Drawing.Point(89, 31)
        Me.txtFirmaAdi.MenuManager = Me.BarManager1
        Me.txtFirmaAdi.Name = "txtFirmaAdi"
        Me.txtFirmaAdi.Size = New System.Drawing.Size(318, 20)
        Me.txtFirmaAdi.TabIndex = 9
        '
        'tabBordro
        '
        Me.tabBordro.Controls.Add(Me.GridControl7)
        Me.tabBordro.Controls.Add(Me.GroupControl7)
        Me.tabBordro.Name = "tabBordro"
        Me.tabBordro.Size = New System.Drawing.Size(1037, 406)
        Me.tabBordro.Text = "Bordro"
        '
        'GridControl7
        '
        Me.GridControl7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl7.Location = New System.Drawing.Point(0, 128)
        Me.GridControl7.MainView = Me.GridViewBordro
        Me.GridControl7.MenuManager = Me.BarManager1
        Me.GridControl7.Name = "GridControl7"
        Me.GridControl7.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.secKisiselBordro})
        Me.GridControl7.Size = New System.Drawing.Size(1037, 278)
        Me.GridControl7.TabIndex = 5
        Me.GridControl7.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewBordro})
        '
        'GridViewBordro
        '
        Me.GridViewBordro.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn19, Me.GridColumn20, Me.GridColumn21, Me.GridColumn22, Me.GridColumn23, Me.GridColumn24, Me.GridColumn25})
        Me.GridViewBordro.GridControl = Me.GridControl7
        Me.GridViewBordro.Name = "GridViewBordro"
        Me.GridViewBordro.OptionsView.ShowGroupPanel = False
        '
        'GridColumn19
        '
        Me.GridColumn19.Caption = "ID"
        Me.GridColumn19.FieldName = "ALANID"
        Me.GridColumn19.Name = "GridColumn19"
        '
        'GridColumn20
        '
        Me.GridColumn20.Caption = "Alan Adı"
        Me.GridColumn20.FieldName = "ALANADI"
        Me.GridColumn20.Name = "GridColumn20"
        Me.GridColumn20.Visible = True
        Me.GridColumn20.VisibleIndex = 0
        '
        'GridColumn21
        '
        Me.GridColumn21.Caption = "Kısa Adı"
        Me.GridColumn21.FieldName = "KISAADI"
        Me.GridColumn21.Name = "GridColumn21"
        Me.GridColumn21.Visible = True
        Me.GridColumn21.VisibleIndex = 1
        '
        'GridColumn22
        '
        Me.GridColumn22.Caption = "Alan Türü"
        Me.GridColumn22.FieldName = "ALANTURU"
        Me.GridColumn22.Name = "GridColumn22"
        Me.GridColumn22.Visible = True
        Me.GridColumn22.VisibleIndex = 2
        '
        'GridColumn23
        '
        Me.GridColumn23.Caption = "Katsayı"
        Me.GridColumn23.DisplayFormat.FormatString = "n0"
        Me.GridColumn23.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn23.FieldName = "KATSAYI"
        Me.GridColumn23.GroupFormat.FormatString = "n0"
        Me.GridColumn23.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn23.Name = "GridColumn23"
        Me.GridColumn23.Visible = True
        Me.GridColumn23.VisibleIndex = 3
        '
        'GridColumn24
        '
        Me.GridColumn24.Caption = "Alan"
        Me.GridColumn24.FieldName = "ALAN"
        Me.GridColumn24.Name = "GridColumn24"
        Me.GridColumn24.Visible = True
        Me.GridColumn24.VisibleIndex = 4
        '
        'GridColumn25
        '
        Me.GridColumn25.Caption = "Kişisel Bordroda Ayrıntılı Göster"
        Me.GridColumn25.ColumnEdit = Me.secKisiselBordro
        Me.GridColumn25.FieldName = "KISISELBORDRODAGOSTER2"
        Me.GridColumn25.Name = "GridColumn25"
        Me.GridColumn25.Visible = True
        Me.GridColumn25.VisibleIndex = 5
        '
        'secKisiselBordro
        '
        Me.secKisiselBordro.AutoHeight = False
        Me.secKisiselBordro.Caption = "Kişisel Bordroda Ayrıntılı Göster"
        Me.secKisiselBordro.CheckBoxOptions.Style = CType(14, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.secKisiselBordro.Name = "secKisiselBordro"
        '
        'GroupControl7
        '
        Me.GroupControl7.Controls.Add(Me.txtKisisel)
        Me.GroupControl7.Controls.Add(Me.cmbAlan)
        Me.GroupControl7.Controls.Add(Me.label99)
        Me.GroupControl7.Controls.Add(Me.LabelControl22)
        Me.GroupControl7.Controls.Add(Me.LabelControl21)
        Me.GroupControl7.Controls.Add(Me.txtKatsayi)
        Me.GroupControl7.Controls.Add(Me.cmbBordroAlanTuru)
        Me.GroupControl7.Controls.Add(Me.LabelControl20)
        Me.GroupControl7.Controls.Add(Me.txtBordroKisaAdi)
        Me.GroupControl7.Controls.Add(Me.LabelControl17)
        Me.GroupControl7.Controls.Add(Me.txtBordroAlanId)
        Me.GroupControl7.Controls.Add(Me.LabelControl19)
        Me.GroupControl7.Controls.Add(Me.txtBordroAlanAdi)
        Me.GroupControl7.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl7.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl7.Name = "GroupControl7"
        Me.GroupControl7.ShowCaption = False
        Me.GroupControl7.Size = New System.Drawing.Size(1037, 128)
        Me.GroupControl7.TabIndex = 4
        Me.GroupControl7.Text = "GroupControl7"
        '
        'txtKisisel
        '
        Me.txtKisisel.Location = New System.Drawing.Point(10, 87)
        Me.txtKisisel.MenuManager = Me.BarManager1
        Me.txtKisisel.Name = "txtKisisel"
        Me.txtKisisel.Properties.Caption = "Ayrıntılı Kişisel Bordroda Göster"
        Me.txtKisisel.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtKisisel.Size = New System.Drawing.Size(250, 20)
        Me.txtKisisel.TabIndex = 21
        '
        'cmbAlan
        '
        Me.cmbAlan.Location = New System.Drawing.Point(533, 59)
        Me.cmbAlan.MenuManager = Me.BarManager1
        Me.cmbAlan.Name = "cmbAlan"
        Me.cmbAlan.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbAlan.Properties.Items.AddRange(New Object() {"Normal Çalışma", "Fazla Mesai"})
        Me.cmbAlan.Size = New System.Drawing.Size(171, 20)
        Me.cmbAlan.TabIndex = 20
        '
        'label99
        '
        Me.label99.Location = New System.Drawing.Point(506, 63)
        Me.label99.Name = "label99"
        Me.label99.Size = New System.Drawing.Size(21, 13)
        Me.label99.TabIndex = 19
        Me.label99.Text = "Alan"
        '
        'LabelControl22
        '
        Me.LabelControl22.Location = New System.Drawing.Point(276, 63)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(35, 13)
        Me.LabelControl22.TabIndex = 18
        Me.LabelControl22.Text = "Katsayı"
        '
        'LabelControl21
        '
        Me.LabelControl21.Location = New System.Drawing.Point(12, 63)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(46, 13)
        Me.LabelControl21.TabIndex = 17
        Me.LabelControl21.Text = "Alan Türü"
        '
        'txtKatsayi
        '
        Me.txtKatsayi.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKatsayi.Location = New System.Drawing.Point(319, 59)
        Me.txtKatsayi.MenuManager = Me.BarManager1
        Me.txtKatsayi.Name = "txtKatsayi"
        Me.txtKatsayi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtKatsayi.Properties.DisplayFormat.FormatString = "n0"
        Me.txtKatsayi.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtKatsayi.Properties.EditFormat.FormatString = "n0"
        Me.txtKatsayi.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtKatsayi.Properties.MaskSettings.Set("mask", "000")
        Me.txtKatsayi.Size = New System.Drawing.Size(171, 20)
        Me.txtKatsayi.TabIndex = 15
        '
        'cmbBordroAlanTuru
        '
        Me.cmbBordroAlanTuru.Location = New System.Drawing.Point(89, 59)
        Me.cmbBordroAlanTuru.MenuManager = Me.BarManager1
        Me.cmbBordroAlanTuru.Name = "cmbBordroAlanTuru"
        Me.cmbBordroAlanTuru.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbBordroAlanTuru.Properties.Items.AddRange(New Object() {"Normal Çalışma (N)", "Fazla Mesai (M)", "Bilgi (B)", "Fazla Mesai 1(F)", "Bilgi Ceza(C)"})
        Me.cmbBordroAlanTuru.Size = New System.Drawing.Size(171, 20)
        Me.cmbBordroAlanTuru.TabIndex = 14
        '
        'LabelControl20
        '
        Me.LabelControl20.Location = New System.Drawing.Point(276, 36)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(37, 13)
        Me.LabelControl20.TabIndex = 12
        Me.LabelControl20.Text = "Kısa Adı"
        '
        'txtBordroKisaAdi
        '
        Me.txtBordroKisaAdi.Location = New System.Drawing.Point(319, 32)
        Me.txtBordroKisaAdi.MenuManager = Me.BarManager1
        Me.txtBordroKisaAdi.Name = "txtBordroKisaAdi"
        Me.txtBordroKisaAdi.Size = New System.Drawing.Size(171, 20)
        Me.txtBordroKisaAdi.TabIndex = 13
        '
        'LabelControl17
        '
        Me.LabelControl17.Location = New System.Drawing.Point(12, 9)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(34, 13)
        Me.LabelControl17.TabIndex = 10
        Me.LabelControl17.Text = "Alan Id"
        '
        'txtBordroAlanId
        '
        Me.txtBordroAlanId.Enabled = False
        Me.txtBordroAlanId.Location = New System.Drawing.Point(89, 5)
        Me.txtBordroAlanId.MenuManager = Me.BarManager1
        Me.txtBordroAlanId.Name = "txtBordroAlanId"
        Me.txtBordroAlanId.Size = New System.Drawing.Size(171, 20)
        Me.txtBordroAlanId.TabIndex = 11
        '
        'LabelControl19
        '
        Me.LabelControl19.Location = New System.Drawing.Point(12, 36)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(39, 13)
        Me.LabelControl19.TabIndex = 8
        Me.LabelControl19.Text = "Alan Adı"
        '
        'txtBordroAlanAdi
        '
        Me.txtBordroAlanAdi.Location = New System.Drawing.Point(89, 32)
        Me.txtBordroAlanAdi.MenuManager = Me.BarManager1
        Me.txtBordroAlanAdi.Name = "txtBordroAlanAdi"
        Me.txtBordroAlanAdi.Size = New System.Drawing.Size(171, 20)
        Me.txtBordroAlanAdi.TabIndex = 9
        '
        'tabDonem
        '
        Me.tabDonem.Controls.Add(Me.GridControl8)
        Me.tabDonem.Controls.Add(Me.GroupControl8)
        Me.tabDonem.Name = "tabDonem"
        Me.tabDonem.Size = New System.Drawing.Size(1037, 406)
        Me.tabDonem.Text = "Dönem"
        '
        'GridControl8
        '
        Me.GridControl8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl8.Location = New System.Drawing.Point(0, 128)
        Me.GridControl8.MainView = Me.GridViewDonem
        Me.GridControl8.MenuManager = Me.BarManager1
        Me.GridControl8.Name = "GridControl8"
        Me.GridControl8.Size = New System.Drawing.Size(1037, 278)
        Me.GridControl8.TabIndex = 7
        Me.GridControl8.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewDonem})
        '
        'GridViewDonem
        '
        Me.GridViewDonem.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn26, Me.GridColumn27, Me.GridColumn28, Me.GridColumn29, Me.GridColumn30, Me.GridColumn31, Me.GridColumn32, Me.GridColumn33, Me.GridColumn34, Me.GridColumn35, Me.GridColumn36})
        Me.GridViewDonem.GridControl = Me.GridControl8
        Me.GridViewDonem.Name = "GridViewDonem"
        Me.GridViewDonem.OptionsView.ShowGroupPanel = False
        '
        'GridColumn26
        '
        Me.GridColumn26.Caption = "Dönem Id"
        Me.GridColumn26.FieldName = "ID"
        Me.GridColumn26.Name = "GridColumn26"
        '
        'GridColumn27
        '
        Me.GridColumn27.Caption = "Dönem Adı"
        Me.GridColumn27.FieldName = "ADI"
        Me.GridColumn27.Name = "GridColumn27"
        Me.GridColumn27.Visible = True
        Me.GridColumn27.VisibleIndex = 0
        '
        'GridColumn28
        '
        Me.GridColumn28.Caption = "Dönem Grubu"
        Me.GridColumn28.FieldName = "GRUBU"
        Me.GridColumn28.Name = "GridColumn28"
        Me.GridColumn28.Visible = True
        Me.GridColumn28.VisibleIndex = 1
        '
        'GridColumn29
        '
        Me.GridColumn29.Caption = "Başlangıç Tarihi"
        Me.GridColumn29.FieldName = "BASTAR"
        Me.GridColumn29.Name = "GridColumn29"
        Me.GridColumn29.Visible = True
        Me.GridColumn29.VisibleIndex = 2
        '
        'GridColumn30
        '
        Me.GridColumn30.Caption = "Bitiş Tarihi"
        Me.GridColumn30.FieldName = "BITTAR"
        Me.GridColumn30.Name = "GridColumn30"
        Me.GridColumn30.Visible = True
        Me.GridColumn30.VisibleIndex = 3
        '
        'GridColumn31
        '
        Me.GridColumn31.Caption = "Dönemlik Çalışma Eksiği"
        Me.GridColumn31.FieldName = "CALISMAEKSIGISAAT"
        Me.GridColumn31.Name = "GridColumn31"
        Me.GridColumn31.Visible = True
        Me.GridColumn31.VisibleIndex = 4
        '
        'GridColumn32
        '
        Me.GridColumn32.Caption = "Dönemlik Çalışma Eksiği Gün"
        Me.GridColumn32.FieldName = "CALISMAEKSIGIGUN"
        Me.GridColumn32.Name = "GridColumn32"
        Me.GridColumn32.Visible = True
        Me.GridColumn32.VisibleIndex = 5
        '
        'GridColumn33
        '
        Me.GridColumn33.Caption = "Çıkarılacağı Alan"
        Me.GridColumn33.FieldName = "CIKARILACAGIALAN"
        Me.GridColumn33.Name = "GridColumn33"
        Me.GridColumn33.Visible = True
        Me.GridColumn33.VisibleIndex = 6
        '
        'GridColumn34
        '
        Me.GridColumn34.Caption = "Dönemlik Çalışma Fazlalığı"
        Me.GridColumn34.FieldName = "CALISMAFAZLALIGISAAT"
        Me.GridColumn34.Name = "GridColumn34"
        Me.GridColumn34.Visible = True
        Me.GridColumn34.VisibleIndex = 7
        '
        'GridColumn35
        '
        Me.GridColumn35.Caption = "Dönemlik Çlaışma Fazlalığı Gün"
        Me.GridColumn35.FieldName = "CALISMAFAZLALIGIGUN"
        Me.GridColumn35.Name = "GridColumn35"
        Me.GridColumn35.Visible = True
        Me.GridColumn35.VisibleIndex = 8
        '
        'GridColumn36
        '
        Me.GridColumn36.Caption = "Ekleneceği Alan"
        Me.GridColumn36.FieldName = "EKLENECEGIALAN"
        Me.GridColumn36.Name = "GridColumn36"
        Me.GridColumn36.Visible = True
        Me.GridColumn36.VisibleIndex = 9
        '
        'GroupControl8
        '
        Me.GroupControl8.Controls.Add(Me.txtDonemCalismaFazlaligiGun)
        Me.GroupControl8.Controls.Add(Me.txtDonemCalismaEksigiGun)
        Me.GroupControl8.Controls.Add(Me.txtDonemCalismaFazlaligi)
        Me.GroupControl8.Controls.Add(Me.txtDonemCikarilacagiAlan)
        Me.GroupControl8.Controls.Add(Me.LabelControl31)
        Me.GroupControl8.Controls.Add(Me.LabelControl32)
        Me.GroupControl8.Controls.Add(Me.LabelControl33)
        Me.GroupControl8.Controls.Add(Me.txtDonemCalismaEksigi)
        Me.GroupControl8.Controls.Add(Me.txtDonemEklenecegiAlan)
        Me.GroupControl8.Controls.Add(Me.LabelControl26)
        Me.GroupControl8.Controls.Add(Me.LabelControl29)
        Me.GroupControl8.Controls.Add(Me.LabelControl30)
        Me.GroupControl8.Controls.Add(Me.LabelControl25)
        Me.GroupControl8.Controls.Add(Me.LabelControl24)
        Me.GroupControl8.Controls.Add(Me.txtDonemBitTar)
        Me.GroupControl8.Controls.Add(Me.txtDonemBasTar)
        Me.GroupControl8.Controls.Add(Me.LabelControl23)
        Me.GroupControl8.Controls.Add(Me.LabelControl27)
        Me.GroupControl8.Controls.Add(Me.txtDonemId)
        Me.GroupControl8.Controls.Add(Me.LabelControl28)
        Me.GroupControl8.Controls.Add(Me.txtDonemAdi)
        Me.GroupControl8.Controls.Add(Me.txtDonemGrubu)
        Me.GroupControl8.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl8.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl8.Name = "GroupControl8"
        Me.GroupControl8.ShowCaption = False
        Me.GroupControl8.Size = New System.Drawing.Size(1037, 128)
        Me.GroupControl8.TabIndex = 6
        Me.GroupControl8.Text = "GroupControl8"
        '
        'txtDonemCalismaFazlaligiGun
        '
        Me.txtDonemCalismaFazlaligiGun.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDonemCalismaFazlaligiGun.Location = New System.Drawing.Point(919, 32)
        Me.txtDonemCalismaFazlaligiGun.MenuManager = Me.BarManager1
        Me.txtDonemCalismaFazlaligiGun.Name = "txtDonemCalismaFazlaligiGun"
        Me.txtDonemCalismaFazlaligiGun.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDonemCalismaFazlaligiGun.Size = New System.Drawing.Size(113, 20)
        Me.txtDonemCalismaFazlaligiGun.TabIndex = 32
        '
        'txtDonemCalismaEksigiGun
        '
        Me.txtDonemCalismaEksigiGun.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtDonemCalismaEksigiGun.Location = New System.Drawing.Point(641, 32)
        Me.txtDonemCalismaEksigiGun.MenuManager = Me.BarManager1
        Me.txtDonemCalismaEksigiGun.Name = "txtDonemCalismaEksigiGun"
        Me.txtDonemCalismaEksigiGun.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDonemCalismaEksigiGun.Size = New System.Drawing.Size(113, 20)
        Me.txtDonemCalismaEksigiGun.TabIndex = 31
        '
        'txtDonemCalismaFazlaligi
        '
        Me.txtDonemCalismaFazlaligi.Location = New System.Drawing.Point(919, 5)
        Me.txtDonemCalismaFazlaligi.Name = "txtDonemCalismaFazlaligi"
        Me.txtDonemCalismaFazlaligi.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.SimpleMaskManager))
        Me.txtDonemCalismaFazlaligi.Properties.MaskSettings.Set("mask", "99:00")
        Me.txtDonemCalismaFazlaligi.Size = New System.Drawing.Size(113, 20)
        Me.txtDonemCalismaFazlaligi.TabIndex = 28
        '
        'txtDonemCikarilacagiAlan
        '
        Me.txtDonemCikarilacagiAlan.Location = New System.Drawing.Point(641, 60)
        Me.txtDonemCikarilacagiAlan.MenuManager = Me.BarManager1
        Me.txtDonemCikarilacagiAlan.Name = "txtDonemCikarilacagiAlan"
        Me.txtDonemCikarilacagiAlan.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDonemCikarilacagiAlan.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ALANID", "ID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ALANADI", "Alan Adı")})
        Me.txtDonemCikarilacagiAlan.Properties.NullText = ""
        Me.txtDonemCikarilacagiAlan.Size = New System.Drawing.Size(113, 20)
        Me.txtDonemCikarilacagiAlan.TabIndex = 27
        '
        'LabelControl31
        '
        Me.LabelControl31.Location = New System.Drawing.Point(503, 64)
        Me.LabelControl31.Name = "LabelControl31"
        Me.LabelControl31.Size = New System.Drawing.Size(77, 13)
        Me.LabelControl31.TabIndex = 25
        Me.LabelControl31.Text = "Çıkarılacağı Alan"
        '
        'LabelControl32
        '
        Me.LabelControl32.Location = New System.Drawing.Point(770, 9)
        Me.LabelControl32.Name = "LabelControl32"
        Me.LabelControl32.Size = New System.Drawing.Size(121, 13)
        Me.LabelControl32.TabIndex = 24
        Me.LabelControl32.Text = "Dönemlik Çalışma Fazlalığı"
        '
        'LabelControl33
        '
        Me.LabelControl33.Location = New System.Drawing.Point(770, 36)
        Me.LabelControl33.Name = "LabelControl33"
        Me.LabelControl33.Size = New System.Drawing.Size(143, 13)
        Me.LabelControl33.TabIndex = 23
        Me.LabelControl33.Text = "Dönemlik Çalışma Fazlalığı Gün"
        '
        'txtDonemCalismaEksigi
        '
        Me.txtDonemCalismaEksigi.Location = New System.Drawing.Point(641, 5)
        Me.txtDonemCalismaEksigi.Name = "txtDonemCalismaEksigi"
        Me.txtDonemCalismaEksigi.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.SimpleMaskManager))
        Me.txtDonemCalismaEksigi.Properties.MaskSettings.Set("mask", "99:00")
        Me.txtDonemCalismaEksigi.Size = New System.Drawing.Size(113, 20)
        Me.txtDonemCalismaEksigi.TabIndex = 22
        '
        'txtDonemEklenecegiAlan
        '
        Me.txtDonemEklenecegiAlan.Location = New System.Drawing.Point(919, 60)
        Me.txtDonemEklenecegiAlan.MenuManager = Me.BarManager1
        Me.txtDonemEklenecegiAlan.Name = "txtDonemEklenecegiAlan"
        Me.txtDonemEklenecegiAlan.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDonemEklenecegiAlan.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ALANID", "ID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ALANADI", "Alan Adı")})
        Me.txtDonemEklenecegiAlan.Properties.NullText = ""
        Me.txtDonemEklenecegiAlan.Size = New System.Drawing.Size(113, 20)
        Me.txtDonemEklenecegiAlan.TabIndex = 21
        '
        'LabelControl26
        '
        Me.LabelControl26.Location = New System.Drawing.Point(770, 64)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(78, 13)
        Me.LabelControl26.TabIndex = 19
        Me.LabelControl26.Text = "Eklenileceği Alan"
        '
        'LabelControl29
        '
        Me.LabelControl29.Location = New System.Drawing.Point(503, 9)
        Me.LabelControl29.Name = "LabelControl29"
        Me.LabelControl29.Size = New System.Drawing.Size(110, 13)
        Me.LabelControl29.TabIndex = 18
        Me.LabelControl29.Text = "Dönemlik Çalışma Eksiği"
        '
        'LabelControl30
        '
        Me.LabelControl30.Location = New System.Drawing.Point(503, 36)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(132, 13)
        Me.LabelControl30.TabIndex = 17
        Me.LabelControl30.Text = "Dönemlik Çalışma Eksiği Gün"
        '
        'LabelControl25
        '
        Me.LabelControl25.Location = New System.Drawing.Point(276, 36)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(48, 13)
        Me.LabelControl25.TabIndex = 16
        Me.LabelControl25.Text = "Bitiş Tarihi"
        '
        'LabelControl24
        '
        Me.LabelControl24.Location = New System.Drawing.Point(276, 9)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(73, 13)
        Me.LabelControl24.TabIndex = 16
        Me.LabelControl24.Text = "Başlangıç Tarihi"
        '
        'txtDonemBitTar
        '
        Me.txtDonemBitTar.EditValue = Nothing
        Me.txtDonemBitTar.Location = New System.Drawing.Point(355, 32)
        Me.txtDonemBitTar.MenuManager = Me.BarManager1
        Me.txtDonemBitTar.Name = "txtDonemBitTar"
        Me.txtDonemBitTar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDonemBitTar.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDonemBitTar.Size = New System.Drawing.Size(132, 20)
        Me.txtDonemBitTar.TabIndex = 15
        '
        'txtDonemBasTar
        '
        Me.txtDonemBasTar.EditValue = Nothing
        Me.txtDonemBasTar.Location = New System.Drawing.Point(355, 5)
        Me.txtDonemBasTar.MenuManager = Me.BarManager1
        Me.txtDonemBasTar.Name = "txtDonemBasTar"
        Me.txtDonemBasTar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDonemBasTar.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDonemBasTar.Size = New System.Drawing.Size(132, 20)
        Me.txtDonemBasTar.TabIndex = 14
        '
        'LabelControl23
        '
        Me.LabelControl23.Location = New System.Drawing.Point(12, 64)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(65, 13)
        Me.LabelControl23.TabIndex = 12
        Me.LabelControl23.Text = "Dönem Grubu"
        '
        'LabelControl27
        '
        Me.LabelControl27.Location = New System.Drawing.Point(12, 9)
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Size = New System.Drawing.Size(46, 13)
        Me.LabelControl27.TabIndex = 10
        Me.LabelControl27.Text = "Dönem Id"
        '
        'txtDonemId
        '
        Me.txtDonemId.Enabled = False
        Me.txtDonemId.Location = New System.Drawing.Point(89, 5)
        Me.txtDonemId.MenuManager = Me.BarManager1
        Me.txtDonemId.Name = "txtDonemId"
        Me.txtDonemId.Size = New System.Drawing.Size(171, 20)
        Me.txtDonemId.TabIndex = 11
        '
        'LabelControl28
        '
        Me.LabelControl28.Location = New System.Drawing.Point(12, 36)
        Me.LabelControl28.Name = "LabelControl28"
        Me.LabelControl28.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl28.TabIndex = 8
        Me.LabelControl28.Text = "Dönem Adı"
        '
        'txtDonemAdi
        '
        Me.txtDonemAdi.Location = New System.Drawing.Point(89, 32)
        Me.txtDonemAdi.MenuManager = Me.BarManager1
        Me.txtDonemAdi.Name = "txtDonemAdi"
        Me.txtDonemAdi.Size = New System.Drawing.Size(171, 20)
        Me.txtDonemAdi.TabIndex = 9
        '
        'txtDonemGrubu
        '
        Me.txtDonemGrubu.Location = New System.Drawing.Point(89, 60)
        Me.txtDonemGrubu.MenuManager = Me.BarManager1
        Me.txtDonemGrubu.Name = "txtDonemGrubu"
        Me.txtDonemGrubu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDonemGrubu.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ID", "ID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("GRUPADI", "Grup Adı")})
        Me.txtDonemGrubu.Properties.NullText = ""
        Me.txtDonemGrubu.Size = New System.Drawing.Size(171, 20)
        Me.txtDonemGrubu.TabIndex = 13
        '
        'tabKesintiKazanc
        '
        Me.tabKesintiKazanc.Controls.Add(Me.GridControl9)
        Me.tabKesintiKazanc.Controls.Add(Me.GroupControl9)
        Me.tabKesintiKazanc.Name = "tabKesintiKazanc"
        Me.tabKesintiKazanc.Size = New System.Drawing.Size(1037, 406)
        Me.tabKesintiKazanc.Text = "Kesinti ve Kazanç"
        '
        'GridControl9
        '
        Me.GridControl9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl9.Location = New System.Drawing.Point(0, 128)
        Me.GridControl9.MainView = Me.GridViewKesinti
        Me.GridControl9.MenuManager = Me.BarManager1
        Me.GridControl9.Name = "GridControl9"
        Me.GridControl9.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.secHesaplamadaEksi})
        Me.GridControl9.Size = New System.Drawing.Size(1037, 278)
        Me.GridControl9.TabIndex = 7
        Me.GridControl9.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewKesinti})
        '
        'GridViewKesinti
        '
        Me.GridViewKesinti.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn37, Me.GridColumn38, Me.GridColumn39})
        Me.GridViewKesinti.GridControl = Me.GridControl9
        Me.GridViewKesinti.Name = "GridViewKesinti"
        Me.GridViewKesinti.OptionsView.ShowGroupPanel = False
        '
        'GridColumn37
        '
        Me.GridColumn37.Caption = "ID"
        Me.GridColumn37.FieldName = "ID"
        Me.GridColumn37.Name = "GridColumn37"
        '
        'GridColumn38
        '
        Me.GridColumn38.Caption = "Kesinti Türü"
        Me.GridColumn38.FieldName = "TUR"
        Me.GridColumn38.Name = "GridColumn38"
        Me.GridColumn38.Visible = True
        Me.GridColumn38.VisibleIndex = 0
        '
        'GridColumn39
        '
        Me.GridColumn39.Caption = "Hesaplamada Eksi (-) Değer Olarak Göster"
        Me.GridColumn39.ColumnEdit = Me.secHesaplamadaEksi
        Me.GridColumn39.FieldName = "HESDIKKATEAL2"
        Me.GridColumn39.Name = "GridColumn39"
        Me.GridColumn39.Visible = True
        Me.GridColumn39.VisibleIndex = 1
        '
        'secHesaplamadaEksi
        '
        Me.secHesaplamadaEksi.AutoHeight = False
        Me.secHesaplamadaEksi.CheckBoxOptions.Style = CType(14, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.secHesaplamadaEksi.Name = "secHesaplamadaEksi"
        '
        'GroupControl9
        '
        Me.GroupControl9.Controls.Add(Me.chkHesaplamaDikkat)
        Me.GroupControl9.Controls.Add(Me.LabelControl38)
        Me.GroupControl9.Controls.Add(Me.txtKesintiId)
        Me.GroupControl9.Controls.Add(Me.LabelControl39)
        Me.GroupControl9.Controls.Add(Me.txtKesintiTuru)
        Me.GroupControl9.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl9.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl9.Name = "GroupControl9"
        Me.GroupControl9.ShowCaption = False
        Me.GroupControl9.Size = New System.Drawing.Size(1037, 128)
        Me.GroupControl9.TabIndex = 6
        Me.GroupControl9.Text = "GroupControl9"
        '
        'chkHesaplamaDikkat
        '
        Me.chkHesaplamaDikkat.Location = New System.Drawing.Point(10, 60)
        Me.chkHesaplamaDikkat.MenuManager = Me.BarManager1
        Me.chkHesaplamaDikkat.Name = "chkHesaplamaDikkat"
        Me.chkHesaplamaDikkat.Properties.Caption = "Hesaplamada eksi (-) değer olarak göster"
        Me.chkHesaplamaDikkat.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.chkHesaplamaDikkat.Size = New System.Drawing.Size(250, 20)
        Me.chkHesaplamaDikkat.TabIndex = 21
        '
        'LabelControl38
        '
        Me.LabelControl38.Location = New System.Drawing.Point(12, 9)
        Me.LabelControl38.Name = "LabelControl38"
        Me.LabelControl38.Size = New System.Drawing.Size(44, 13)
        Me.LabelControl38.TabIndex = 10
        Me.LabelControl38.Text = "Kesinti Id"
        '
        'txtKesintiId
        '
        Me.txtKesintiId.Enabled = False
        Me.txtKesintiId.Location = New System.Drawing.Point(89, 5)
        Me.txtKesintiId.MenuManager = Me.BarManager1
        Me.txtKesintiId.Name = "txtKesintiId"
        Me.txtKesintiId.Size = New System.Drawing.Size(171, 20)
        Me.txtKesintiId.TabIndex = 11
        '
        'LabelControl39
        '
        Me.LabelControl39.Location = New System.Drawing.Point(12, 36)
        Me.LabelControl39.Name = "LabelControl39"
        Me.LabelControl39.Size = New System.Drawing.Size(56, 13)
        Me.LabelControl39.TabIndex = 8
        Me.LabelControl39.Text = "Kesinti Türü"
        '
        'txtKesintiTuru
        '
        Me.txtKesintiTuru.Location = New System.Drawing.Point(89, 32)
        Me.txtKesintiTuru.MenuManager = Me.BarManager1
        Me.txtKesintiTuru.Name = "txtKesintiTuru"
        Me.txtKesintiTuru.Size = New System.Drawing.Size(171, 20)
        Me.txtKesintiTuru.TabIndex = 9
        '
        'tabTatiller
        '
        Me.tabTatiller.Controls.Add(Me.GridControl10)
        Me.tabTatiller.Controls.Add(Me.GroupControl10)
        Me.tabTatiller.Name = "tabTatiller"
        Me.tabTatiller.Size = New System.Drawing.Size(1037, 406)
        Me.tabTatiller.Text = "Tatil"
        '
        'GridControl10
        '
        Me.GridControl10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl10.Location = New System.Drawing.Point(0, 146)
        Me.GridControl10.MainView = Me.GridViewTatil
        Me.GridControl10.MenuManager = Me.BarManager1
        Me.GridControl10.Name = "GridControl10"
        Me.GridControl10.Size = New System.Drawing.Size(1037, 260)
        Me.GridControl10.TabIndex = 9
        Me.GridControl10.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewTatil})
        '
        'GridViewTatil
        '
        Me.GridViewTatil.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn40, Me.GridColumn41, Me.GridColumn42, Me.GridColumn43, Me.GridColumn44, Me.GridColumn45, Me.GridColumn46})
        Me.GridViewTatil.GridControl = Me.GridControl10
        Me.GridViewTatil.Name = "GridViewTatil"
        Me.GridViewTatil.OptionsView.ShowGroupPanel = False
        '
        'GroupControl10
        '
        Me.GroupControl10.Controls.Add(Me.LabelControl36)
        Me.GroupControl10.Controls.Add(Me.txtTatilKisaAdi)
        Me.GroupControl10.Controls.Add(Me.GroupControl11)
        Me.GroupControl10.Controls.Add(Me.LabelControl35)
        Me.GroupControl10.Controls.Add(Me.txtTatilCalismaGun)
        Me.GroupControl10.Controls.Add(Me.txtTatilBordroAlani)
        Me.GroupControl10.Controls.Add(Me.LabelControl34)
        Me.GroupControl10.Controls.Add(Me.txtTatilHakedilenSure)
        Me.GroupControl10.Controls.Add(Me.LabelControl40)
        Me.GroupControl10.Controls.Add(Me.LabelControl41)
        Me.GroupControl10.Controls.Add(Me.LabelControl45)
        Me.GroupControl10.Controls.Add(Me.txtTatilId)
        Me.GroupControl10.Controls.Add(Me.LabelControl46)
        Me.GroupControl10.Controls.Add(Me.txtTatilAdi)
        Me.GroupControl10.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl10.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl10.Name = "GroupControl10"
        Me.GroupControl10.ShowCaption = False
        Me.GroupControl10.Size = New System.Drawing.Size(1037, 146)
        Me.GroupControl10.TabIndex = 8
        Me.GroupControl10.Text = "GroupControl10"
        '
        'LabelControl36
        '
        Me.LabelControl36.Location = New System.Drawing.Point(12, 62)
        Me.LabelControl36.Name = "LabelControl36"
        Me.LabelControl36.Size = New System.Drawing.Size(60, 13)
        Me.LabelControl36.TabIndex = 35
        Me.LabelControl36.Text = "Tatil Kısa Adı"
        '
        'txtTatilKisaAdi
        '
        Me.txtTatilKisaAdi.Location = New System.Drawing.Point(78, 59)
        Me.txtTatilKisaAdi.MenuManager = Me.BarManager1
        Me.txtTatilKisaAdi.Name = "txtTatilKisaAdi"
        Me.txtTatilKisaAdi.Size = New System.Drawing.Size(174, 20)
        Me.txtTatilKisaAdi.TabIndex = 36
        '
        'GroupControl11
        '
        Me.GroupControl11.Controls.Add(Me.radioCalismaHesaplamaTuru)
        Me.GroupControl11.Location = New System.Drawing.Point(552, 3)
        Me.GroupControl11.Name = "GroupControl11"
        Me.GroupControl11.Size = New System.Drawing.Size(480, 135)
        Me.GroupControl11.TabIndex = 34
        Me.GroupControl11.Text = "Çalışmanın Hesaplama Türü"
        '
        'radioCalismaHesaplamaTuru
        '
        Me.radioCalismaHesaplamaTuru.Dock = System.Windows.Forms.DockStyle.Fill
        Me.radioCalismaHesaplamaTuru.Location = New System.Drawing.Point(2, 23)
        Me.radioCalismaHesaplamaTuru.MenuManager = Me.BarManager1
        Me.radioCalismaHesaplamaTuru.Name = "radioCalismaHesaplamaTuru"
        Me.radioCalismaHesaplamaTuru.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.radioCalismaHesaplamaTuru.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(1, Short), "Çalışmasını görme ve yalınız tatilden doğan hakkını ver"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(2, Short), "Tatilden doğan hakkını ve çalışmasını plana uygun olarak ver"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(3, Short), "Tatilden doğan hakkını görme ve yalnızca çalışmasını ver", True, CType(3, Short)), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(4, Short), "Eğer çalışmış ise plana uygun olarak tatilinide ver", True, CType(4, Short))})
        Me.radioCalismaHesaplamaTuru.Size = New System.Drawing.Size(476, 110)
        Me.radioCalismaHesaplamaTuru.TabIndex = 33
        '
        'LabelControl35
        '
        Me.LabelControl35.Location = New System.Drawing.Point(466, 36)
        Me.LabelControl35.Name = "LabelControl35"
        Me.LabelControl35.Size = New System.Drawing.Size(64, 13)
        Me.LabelControl35.TabIndex = 32
        Me.LabelControl35.Text = "Tam Gün Ekle"
        '
        'txtTatilCalismaGun
        '
        Me.txtTatilCalismaGun.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTatilCalismaGun.Location = New System.Drawing.Point(395, 33)
        Me.txtTatilCalismaGun.MenuManager = Me.BarManager1
        Me.txtTatilCalismaGun.Name = "txtTatilCalismaGun"
        Me.txtTatilCalismaGun.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtTatilCalismaGun.Size = New System.Drawing.Size(65, 20)
        Me.txtTatilCalismaGun.TabIndex = 31
        '
        'txtTatilBordroAlani
        '
        Me.txtTatilBordroAlani.Location = New System.Drawing.Point(395, 59)
        Me.txtTatilBordroAlani.MenuManager = Me.BarManager1
        Me.txtTatilBordroAlani.Name = "txtTatilBordroAlani"
        Me.txtTatilBordroAlani.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtTatilBordroAlani.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ALANID", "ID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ALANADI", "Alan Adı")})
        Me.txtTatilBordroAlani.Properties.NullText = ""
        Me.txtTatilBordroAlani.Size = New System.Drawing.Size(151, 20)
        Me.txtTatilBordroAlani.TabIndex = 27
        '
        'LabelControl34
        '
        Me.LabelControl34.Location = New System.Drawing.Point(278, 62)
        Me.LabelControl34.Name = "LabelControl34"
        Me.LabelControl34.Size = New System.Drawing.Size(111, 13)
        Me.LabelControl34.TabIndex = 25
        Me.LabelControl34.Text = "Ekleneceği Bordro Alanı"
        '
        'txtTatilHakedilenSure
        '
        Me.txtTatilHakedilenSure.Location = New System.Drawing.Point(395, 6)
        Me.txtTatilHakedilenSure.Name = "txtTatilHakedilenSure"
        Me.txtTatilHakedilenSure.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.SimpleMaskManager))
        Me.txtTatilHakedilenSure.Properties.MaskSettings.Set("mask", "99:00")
        Me.txtTatilHakedilenSure.Size = New System.Drawing.Size(65, 20)
        Me.txtTatilHakedilenSure.TabIndex = 22
        '
        'LabelControl40
        '
        Me.LabelControl40.Location = New System.Drawing.Point(277, 9)
        Me.LabelControl40.Name = "LabelControl40"
        Me.LabelControl40.Size = New System.Drawing.Size(71, 13)
        Me.LabelControl40.TabIndex = 18
        Me.LabelControl40.Text = "Hakedilen Süre"
        '
        'LabelControl41
        '
        Me.LabelControl41.Location = New System.Drawing.Point(277, 36)
        Me.LabelControl41.Name = "LabelControl41"
        Me.LabelControl41.Size = New System.Drawing.Size(110, 13)
        Me.LabelControl41.TabIndex = 17
        Me.LabelControl41.Text = "Normal Çalışma Alanına"
        '
        'LabelControl45
        '
        Me.LabelControl45.Location = New System.Drawing.Point(12, 9)
        Me.LabelControl45.Name = "LabelControl45"
        Me.LabelControl45.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl45.TabIndex = 10
        Me.LabelControl45.Text = "Tatil Id"
        '
        'txtTatilId
        '
        Me.txtTatilId.Enabled = False
        Me.txtTatilId.Location = New System.Drawing.Point(78, 6)
        Me.txtTatilId.MenuManager = Me.BarManager1
        Me.txtTatilId.Name = "txtTatilId"
        Me.txtTatilId.Size = New System.Drawing.Size(174, 20)
        Me.txtTatilId.TabIndex = 11
        '
        'LabelControl46
        '
        Me.LabelControl46.Location = New System.Drawing.Point(12, 36)
        Me.LabelControl46.Name = "LabelControl46"
        Me.LabelControl46.Size = New System.Drawing.Size(38, 13)
        Me.LabelControl46.TabIndex = 8
        Me.LabelControl46.Text = "Tatil Adı"
        '
        'txtTatilAdi
        '
        Me.txtTatilAdi.Location = New System.Drawing.Point(78, 33)
        Me.txtTatilAdi.MenuManager = Me.BarManager1
        Me.txtTatilAdi.Name = "txtTatilAdi"
        Me.txtTatilAdi.Size = New System.Drawing.Size(174, 20)
        Me.txtTatilAdi.TabIndex = 9
        '
        'GridColumn40
        '
        Me.GridColumn40.Caption = "Tatil Adı"
        Me.GridColumn40.FieldName = "ADI"
        Me.GridColumn40.Name = "GridColumn40"
        Me.GridColumn40.Visible = True
        Me.GridColumn40.VisibleIndex = 0
        '
        'GridColumn41
        '
        Me.GridColumn41.Caption = "Tatil Kısa Adı"
        Me.GridColumn41.FieldName = "KISAADI"
        Me.GridColumn41.Name = "GridColumn41"
        Me.GridColumn41.Visible = True
        Me.GridColumn41.VisibleIndex = 1
        '
        'GridColumn42
        '
        Me.GridColumn42.Caption = "Hakedilen Süre"
        Me.GridColumn42.FieldName = "HAKEDILENSURE"
        Me.GridColumn42.Name = "GridColumn42"
        Me.GridColumn42.Visible = True
        Me.GridColumn42.VisibleIndex = 2
        '
        'GridColumn43
        '
        Me.GridColumn43.Caption = "Eklenecek Bordro Alanı"
        Me.GridColumn43.FieldName = "EKBORDROALANI"
        Me.GridColumn43.Name = "GridColumn43"
        Me.GridColumn43.Visible = True
        Me.GridColumn43.VisibleIndex = 3
        '
        'GridColumn44
        '
        Me.GridColumn44.Caption = "Eklenecek Gün"
        Me.GridColumn44.FieldName = "EKLENECEKGUN"
        Me.GridColumn44.Name = "GridColumn44"
        Me.GridColumn44.Visible = True
        Me.GridColumn44.VisibleIndex = 4
        '
        'GridColumn45
        '
        Me.GridColumn45.Caption = "Çalışmanın Hesaplama Türü"
        Me.GridColumn45.FieldName = "CALHESAPTUR"
        Me.GridColumn45.Name = "GridColumn45"
        Me.GridColumn45.Visible = True
        Me.GridColumn45.VisibleIndex = 5
        '
        'GridColumn46
        '
        Me.GridColumn46.Caption = "GridColumn46"
        Me.GridColumn46.FieldName = "ID"
        Me.GridColumn46.Name = "GridColumn46"
        '
        'FrmGenelTanimlar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1039, 455)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "FrmGenelTanimlar"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Çalışma Sistemleri"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabDepartman.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewDepartman, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.txtDepartmanId.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDepartmanAdi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabAltDepartman.ResumeLayout(False)
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewAltDepartman, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.txtAltDepartmanId.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAltDepartmanAdi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabGorevler.ResumeLayout(False)
        CType(Me.GridControl3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewGorevler, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        CType(Me.txtGorevId.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGorevAdi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabServisler.ResumeLayout(False)
        CType(Me.GridControl4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewServisler, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        Me.GroupControl4.PerformLayout()
        CType(Me.txtServisId.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtServisAdı.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabDurum.ResumeLayout(False)
        CType(Me.GridControl5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewDurumlar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl5.ResumeLayout(False)
        Me.GroupControl5.PerformLayout()
        CType(Me.txtDurumId.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDurumAdi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabFirma.ResumeLayout(False)
        CType(Me.GridControl6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewFirma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl6.ResumeLayout(False)
        Me.GroupControl6.PerformLayout()
        CType(Me.txtFirmaVergiNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFirmaFax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFirmaTelefon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFirmaIlce.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFirmaIl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFirmaAdres.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFirmaId.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFirmaAdi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabBordro.ResumeLayout(False)
        CType(Me.GridControl7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewBordro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secKisiselBordro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl7.ResumeLayout(False)
        Me.GroupControl7.PerformLayout()
        CType(Me.txtKisisel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbAlan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKatsayi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBordroAlanTuru.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBordroKisaAdi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBordroAlanId.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBordroAlanAdi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabDonem.ResumeLayout(False)
        CType(Me.GridControl8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewDonem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl8.ResumeLayout(False)
        Me.GroupControl8.PerformLayout()
        CType(Me.txtDonemCalismaFazlaligiGun.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDonemCalismaEksigiGun.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDonemCalismaFazlaligi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDonemCikarilacagiAlan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDonemCalismaEksigi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDonemEklenecegiAlan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDonemBitTar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDonemBitTar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDonemBasTar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDonemBasTar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDonemId.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDonemAdi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDonemGrubu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabKesintiKazanc.ResumeLayout(False)
        CType(Me.GridControl9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewKesinti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secHesaplamadaEksi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl9.ResumeLayout(False)
        Me.GroupControl9.PerformLayout()
        CType(Me.chkHesaplamaDikkat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKesintiId.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKesintiTuru.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabTatiller.ResumeLayout(False)
        CType(Me.GridControl10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewTatil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl10.ResumeLayout(False)
        Me.GroupControl10.PerformLayout()
        CType(Me.txtTatilKisaAdi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl11.ResumeLayout(False)
        CType(Me.radioCalismaHesaplamaTuru.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTatilCalismaGun.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTatilBordroAlani.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTatilHakedilenSure.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTatilId.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTatilAdi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
