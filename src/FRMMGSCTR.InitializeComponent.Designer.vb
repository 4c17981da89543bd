Partial Class FRMMGSCTR
    Inherits SytaVan.FRM__CHIL

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    Public Overridable Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRMMGSCTR))
        Me.NtsBarManager1 = New SytaVan.NTSBarManager
        Me.tlbMain = New SytaVan.NTSBar
        Me.tlbNuovo = New SytaVan.NTSBarButtonItem
        Me.tlbSalva = New SytaVan.NTSBarButtonItem
        Me.tlbRipristina = New SytaVan.NTSBarButtonItem
        Me.tlbCancella = New SytaVan.NTSBarButtonItem
        Me.tlbZoom = New SytaVan.NTSBarButtonItem
        Me.tlbGuida = New SytaVan.NTSBarButtonItem
        Me.tlbEsci = New SytaVan.NTSBarButtonItem
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl
        Me.pnSctr = New SytaVan.NTSPanel
        Me.NtsPanel2 = New SytaVan.NTSPanel
        Me.tsSctr = New SytaVan.NTSTabControl
        Me.tsSctrPage1 = New SytaVan.NTSTabPage
        Me.pnSctrPage1 = New SytaVan.NTSPanel
        Me.edEt_commmail = New SytaVan.NTSTextBoxStr
        Me.edEt_commpi = New SytaVan.NTSTextBoxStr
        Me.lbEt_commmail = New SytaVan.NTSLabel
        Me.edEt_commtel = New SytaVan.NTSTextBoxStr
        Me.lbEt_commpi = New SytaVan.NTSLabel
        Me.edEt_commcf = New SytaVan.NTSTextBoxStr
        Me.lbEt_commcf = New SytaVan.NTSLabel
        Me.lbEt_commtel = New SytaVan.NTSLabel
        Me.edXx_commstat = New SytaVan.NTSLabel
        Me.lbEt_commcitt = New SytaVan.NTSLabel
        Me.edEt_commcitt = New SytaVan.NTSTextBoxStr
        Me.edEt_commind = New SytaVan.NTSTextBoxStr
        Me.lbEt_commstat = New SytaVan.NTSLabel
        Me.lbEt_commcap = New SytaVan.NTSLabel
        Me.edEt_commstat = New SytaVan.NTSTextBoxStr
        Me.lbEt_commind = New SytaVan.NTSLabel
        Me.edEt_commcap = New SytaVan.NTSTextBoxStr
        Me.edEt_commprov = New SytaVan.NTSTextBoxStr
        Me.lbEt_commprov = New SytaVan.NTSLabel
        Me.edEt_commrs2 = New SytaVan.NTSTextBoxStr
        Me.lbEt_commrs1 = New SytaVan.NTSLabel
        Me.edEt_commrs1 = New SytaVan.NTSTextBoxStr
        Me.lbEt_commdest = New SytaVan.NTSLabel
        Me.edEt_commdest = New SytaVan.NTSTextBoxNum
        Me.lbEt_commcod = New SytaVan.NTSLabel
        Me.edEt_commcod = New SytaVan.NTSTextBoxNum
        Me.lbEt_commtipo = New SytaVan.NTSLabel
        Me.cbEt_commtipo = New SytaVan.NTSComboBox
        Me.tsSctrPage2 = New SytaVan.NTSTabPage
        Me.pnSctrPage2 = New SytaVan.NTSPanel
        Me.edEt_carimail = New SytaVan.NTSTextBoxStr
        Me.edEt_caripi = New SytaVan.NTSTextBoxStr
        Me.lbEt_carimail = New SytaVan.NTSLabel
        Me.edEt_caritel = New SytaVan.NTSTextBoxStr
        Me.lbEt_caripi = New SytaVan.NTSLabel
        Me.edEt_caricf = New SytaVan.NTSTextBoxStr
        Me.lbEt_caricf = New SytaVan.NTSLabel
        Me.lbEt_caritel = New SytaVan.NTSLabel
        Me.lbXx_caristat = New SytaVan.NTSLabel
        Me.lbEt_caricitt = New SytaVan.NTSLabel
        Me.edEt_caricitt = New SytaVan.NTSTextBoxStr
        Me.edEt_cariind = New SytaVan.NTSTextBoxStr
        Me.lbEt_caristat = New SytaVan.NTSLabel
        Me.lbEt_caricap = New SytaVan.NTSLabel
        Me.edEt_caristat = New SytaVan.NTSTextBoxStr
        Me.lbEt_cariind = New SytaVan.NTSLabel
        Me.edEt_caricap = New SytaVan.NTSTextBoxStr
        Me.edEt_cariprov = New SytaVan.NTSTextBoxStr
        Me.lbEt_cariprov = New SytaVan.NTSLabel
        Me.edEt_carirs2 = New SytaVan.NTSTextBoxStr
        Me.lbEt_carirs1 = New SytaVan.NTSLabel
        Me.edEt_carirs1 = New SytaVan.NTSTextBoxStr
        Me.lbEt_caridest = New SytaVan.NTSLabel
        Me.edEt_caridest = New SytaVan.NTSTextBoxNum
        Me.lbEt_caricod = New SytaVan.NTSLabel
        Me.edEt_caricod = New SytaVan.NTSTextBoxNum
        Me.lbEt_caritipo = New SytaVan.NTSLabel
        Me.cbEt_caritipo = New SytaVan.NTSComboBox
        Me.tsSctrPage3 = New SytaVan.NTSTabPage
        Me.pnSctrPage3 = New SytaVan.NTSPanel
        Me.lbEt_evendich = New SytaVan.NTSLabel
        Me.edEt_evendich = New SytaVan.NTSMemoBox
        Me.edEt_propmail = New SytaVan.NTSTextBoxStr
        Me.edEt_proppi = New SytaVan.NTSTextBoxStr
        Me.lbEt_propmail = New SytaVan.NTSLabel
        Me.edEt_proptel = New SytaVan.NTSTextBoxStr
        Me.lbEt_proppi = New SytaVan.NTSLabel
        Me.edEt_propcf = New SytaVan.NTSTextBoxStr
        Me.lbEt_propcf = New SytaVan.NTSLabel
        Me.lbEt_proptel = New SytaVan.NTSLabel
        Me.lbXx_propstat = New SytaVan.NTSLabel
        Me.lbEt_propcitt = New SytaVan.NTSLabel
        Me.edEt_propcitt = New SytaVan.NTSTextBoxStr
        Me.edEt_propind = New SytaVan.NTSTextBoxStr
        Me.lbEt_propstat = New SytaVan.NTSLabel
        Me.lbEt_propcap = New SytaVan.NTSLabel
        Me.edEt_propstat = New SytaVan.NTSTextBoxStr
        Me.lbEt_propind = New SytaVan.NTSLabel
        Me.edEt_propcap = New SytaVan.NTSTextBoxStr
        Me.edEt_propprov = New SytaVan.NTSTextBoxStr
        Me.lbEt_propprov = New SytaVan.NTSLabel
        Me.edEt_proprs2 = New SytaVan.NTSTextBoxStr
        Me.lbEt_proprs1 = New SytaVan.NTSLabel
        Me.edEt_proprs1 = New SytaVan.NTSTextBoxStr
        Me.lbEt_propdest = New SytaVan.NTSLabel
        Me.edEt_propdest = New SytaVan.NTSTextBoxNum
        Me.lbEt_propcod = New SytaVan.NTSLabel
        Me.edEt_propcod = New SytaVan.NTSTextBoxNum
        Me.lbEt_proptipo = New SytaVan.NTSLabel
        Me.cbEt_proptipo = New SytaVan.NTSComboBox
        Me.tsSctrPage4 = New SytaVan.NTSTabPage
        Me.pnSctrPage4 = New SytaVan.NTSPanel
        Me.lbXx_lcstat = New SytaVan.NTSLabel
        Me.lbEt_lccitt = New SytaVan.NTSLabel
        Me.edEt_lccitt = New SytaVan.NTSTextBoxStr
        Me.edEt_lcind = New SytaVan.NTSTextBoxStr
        Me.lbEt_lcstat = New SytaVan.NTSLabel
        Me.lbEt_lccap = New SytaVan.NTSLabel
        Me.edEt_lcstat = New SytaVan.NTSTextBoxStr
        Me.lbEt_lcind = New SytaVan.NTSLabel
        Me.edEt_lccap = New SytaVan.NTSTextBoxStr
        Me.edEt_lcprov = New SytaVan.NTSTextBoxStr
        Me.lbEt_lcprov = New SytaVan.NTSLabel
        Me.lbEt_lcdest = New SytaVan.NTSLabel
        Me.edEt_lcdest = New SytaVan.NTSTextBoxNum
        Me.lbEt_lcconto = New SytaVan.NTSLabel
        Me.edEt_lcconto = New SytaVan.NTSTextBoxNum
        Me.lbEt_lctipo = New SytaVan.NTSLabel
        Me.cbEt_lctipo = New SytaVan.NTSComboBox
        Me.lbEt_peso = New SytaVan.NTSLabel
        Me.edEt_peso = New SytaVan.NTSTextBoxNum
        Me.lbEt_quant = New SytaVan.NTSLabel
        Me.edEt_quant = New SytaVan.NTSTextBoxNum
        Me.lbEt_tipmerce = New SytaVan.NTSLabel
        Me.edEt_tipmerce = New SytaVan.NTSMemoBox
        Me.tsSctrPage5 = New SytaVan.NTSTabPage
        Me.pnSctrPage5 = New SytaVan.NTSPanel
        Me.lbXx_datcomp = New SytaVan.NTSLabel
        Me.edXx_datcomp = New SytaVan.NTSTextBoxData
        Me.lbEt_compilat = New SytaVan.NTSLabel
        Me.edEt_compilat = New SytaVan.NTSTextBoxStr
        Me.edEt_compcitt = New SytaVan.NTSTextBoxStr
        Me.lbEt_compcitt = New SytaVan.NTSLabel
        Me.lbEt_istruz = New SytaVan.NTSLabel
        Me.edEt_istruz = New SytaVan.NTSMemoBox
        Me.lbXx_lsstat = New SytaVan.NTSLabel
        Me.lbEt_lscitt = New SytaVan.NTSLabel
        Me.edEt_lscitt = New SytaVan.NTSTextBoxStr
        Me.edEt_lsind = New SytaVan.NTSTextBoxStr
        Me.lbEt_lsstat = New SytaVan.NTSLabel
        Me.lbEt_lscap = New SytaVan.NTSLabel
        Me.edEt_lsstat = New SytaVan.NTSTextBoxStr
        Me.lbEt_lsind = New SytaVan.NTSLabel
        Me.edEt_lscap = New SytaVan.NTSTextBoxStr
        Me.edEt_lsprov = New SytaVan.NTSTextBoxStr
        Me.lbEt_lsprov = New SytaVan.NTSLabel
        Me.lbEt_lsdest = New SytaVan.NTSLabel
        Me.edEt_lsdest = New SytaVan.NTSTextBoxNum
        Me.lbEt_lsconto = New SytaVan.NTSLabel
        Me.edEt_lsconto = New SytaVan.NTSTextBoxNum
        Me.lbEt_lstipo = New SytaVan.NTSLabel
        Me.cbEt_lstipo = New SytaVan.NTSComboBox
        Me.pnTop = New SytaVan.NTSPanel
        Me.lbXx_riferim = New SytaVan.NTSLabel
        Me.lbEt_vetttipo = New SytaVan.NTSLabel
        Me.edEt_vettalbo = New SytaVan.NTSTextBoxStr
        Me.lbriferim = New SytaVan.NTSLabel
        Me.lbEt_vettcod = New SytaVan.NTSLabel
        Me.cbEt_vetttipo = New SytaVan.NTSComboBox
        Me.edEt_vettcod = New SytaVan.NTSTextBoxNum
        Me.lbXx_vettcod = New SytaVan.NTSLabel
        Me.lbEt_vettalbo = New SytaVan.NTSLabel
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NtsBarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnSctr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnSctr.SuspendLayout()
        CType(Me.NtsPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NtsPanel2.SuspendLayout()
        CType(Me.tsSctr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tsSctr.SuspendLayout()
        Me.tsSctrPage1.SuspendLayout()
        CType(Me.pnSctrPage1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnSctrPage1.SuspendLayout()
        CType(Me.edEt_commmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_commpi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_commtel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_commcf.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_commcitt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_commind.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_commstat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_commcap.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_commprov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_commrs2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_commrs1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_commdest.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_commcod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbEt_commtipo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tsSctrPage2.SuspendLayout()
        CType(Me.pnSctrPage2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnSctrPage2.SuspendLayout()
        CType(Me.edEt_carimail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_caripi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_caritel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_caricf.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_caricitt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_cariind.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_caristat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_caricap.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_cariprov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_carirs2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_carirs1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_caridest.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_caricod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbEt_caritipo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tsSctrPage3.SuspendLayout()
        CType(Me.pnSctrPage3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnSctrPage3.SuspendLayout()
        CType(Me.edEt_evendich.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_propmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_proppi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_proptel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_propcf.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_propcitt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_propind.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_propstat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_propcap.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_propprov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_proprs2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_proprs1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_propdest.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_propcod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbEt_proptipo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tsSctrPage4.SuspendLayout()
        CType(Me.pnSctrPage4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnSctrPage4.SuspendLayout()
        CType(Me.edEt_lccitt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_lcind.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_lcstat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_lccap.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_lcprov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_lcdest.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_lcconto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbEt_lctipo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_peso.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_quant.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_tipmerce.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tsSctrPage5.SuspendLayout()
        CType(Me.pnSctrPage5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnSctrPage5.SuspendLayout()
        CType(Me.edXx_datcomp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_compilat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_compcitt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_istruz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_lscitt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_lsind.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_lsstat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_lscap.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_lsprov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_lsdest.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_lsconto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbEt_lstipo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnTop.SuspendLayout()
        CType(Me.edEt_vettalbo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbEt_vetttipo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEt_vettcod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'frmPopup
        '
        Me.frmPopup.Appearance.BackColor = System.Drawing.Color.Red
        Me.frmPopup.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.frmPopup.Appearance.Options.UseBackColor = True
        Me.frmPopup.Appearance.Options.UseImage = True
        '
        'frmAuto
        '
        Me.frmAuto.Appearance.BackColor = System.Drawing.Color.Black
        Me.frmAuto.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.frmAuto.Appearance.Options.UseBackColor = True
        Me.frmAuto.Appearance.Options.UseImage = True
        '
        'NtsBarManager1
        '
        Me.NtsBarManager1.AllowCustomization = False
        Me.NtsBarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.tlbMain})
        Me.NtsBarManager1.DockControls.Add(Me.barDockControlTop)
        Me.NtsBarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.NtsBarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.NtsBarManager1.DockControls.Add(Me.barDockControlRight)
        Me.NtsBarManager1.Form = Me
        Me.NtsBarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.tlbNuovo, Me.tlbSalva, Me.tlbCancella, Me.tlbRipristina, Me.tlbZoom, Me.tlbGuida, Me.tlbEsci})
        Me.NtsBarManager1.MaxItemId = 18
        '
        'tlbMain
        '
        Me.tlbMain.BarName = "tlbMain"
        Me.tlbMain.DockCol = 0
        Me.tlbMain.DockRow = 0
        Me.tlbMain.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.tlbMain.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tlbNuovo), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbSalva), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbRipristina), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbCancella), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbZoom), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbGuida, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbEsci)})
        Me.tlbMain.OptionsBar.AllowQuickCustomization = False
        Me.tlbMain.OptionsBar.DisableClose = True
        Me.tlbMain.OptionsBar.DrawDragBorder = False
        Me.tlbMain.OptionsBar.UseWholeRow = True
        Me.tlbMain.Text = "tlbMain"
        '
        'tlbNuovo
        '
        Me.tlbNuovo.Caption = "Nuovo"
        Me.tlbNuovo.Glyph = CType(resources.GetObject("tlbNuovo.Glyph"), System.Drawing.Image)
        Me.tlbNuovo.Id = 0
        Me.tlbNuovo.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.tlbNuovo.Name = "tlbNuovo"
        Me.tlbNuovo.Visible = True
        '
        'tlbSalva
        '
        Me.tlbSalva.Caption = "Salva"
        Me.tlbSalva.Glyph = CType(resources.GetObject("tlbSalva.Glyph"), System.Drawing.Image)
        Me.tlbSalva.Id = 1
        Me.tlbSalva.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F9)
        Me.tlbSalva.Name = "tlbSalva"
        Me.tlbSalva.Visible = True
        '
        'tlbRipristina
        '
        Me.tlbRipristina.Caption = "Ripristina"
        Me.tlbRipristina.Glyph = CType(resources.GetObject("tlbRipristina.Glyph"), System.Drawing.Image)
        Me.tlbRipristina.Id = 3
        Me.tlbRipristina.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F8)
        Me.tlbRipristina.Name = "tlbRipristina"
        Me.tlbRipristina.Visible = True
        '
        'tlbCancella
        '
        Me.tlbCancella.Caption = "Cancella"
        Me.tlbCancella.Glyph = CType(resources.GetObject("tlbCancella.Glyph"), System.Drawing.Image)
        Me.tlbCancella.Id = 2
        Me.tlbCancella.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F4)
        Me.tlbCancella.Name = "tlbCancella"
        Me.tlbCancella.Visible = True
        '
        'tlbZoom
        '
        Me.tlbZoom.Caption = "Zoom"
        Me.tlbZoom.Glyph = CType(resources.GetObject("tlbZoom.Glyph"), System.Drawing.Image)
        Me.tlbZoom.Id = 4
        Me.tlbZoom.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.tlbZoom.Name = "tlbZoom"
        Me.tlbZoom.Visible = True
        '
        'tlbGuida
        '
        Me.tlbGuida.Caption = "Guida"
        Me.tlbGuida.Glyph = CType(resources.GetObject("tlbGuida.Glyph"), System.Drawing.Image)
        Me.tlbGuida.Id = 13
        Me.tlbGuida.Name = "tlbGuida"
        Me.tlbGuida.Visible = True
        '
        'tlbEsci
        '
        Me.tlbEsci.Caption = "Esci"
        Me.tlbEsci.Glyph = CType(resources.GetObject("tlbEsci.Glyph"), System.Drawing.Image)
        Me.tlbEsci.Id = 14
        Me.tlbEsci.Name = "tlbEsci"
        Me.tlbEsci.Visible = True
        '
        'pnSctr
        '
        Me.pnSctr.AllowDrop = True
        Me.pnSctr.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnSctr.Appearance.Options.UseBackColor = True
        Me.pnSctr.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnSctr.Controls.Add(Me.NtsPanel2)
        Me.pnSctr.Controls.Add(Me.pnTop)
        Me.pnSctr.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnSctr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnSctr.Location = New System.Drawing.Point(0, 26)
        Me.pnSctr.Name = "pnSctr"
        Me.pnSctr.NTSActiveTrasparency = True
        Me.pnSctr.Size = New System.Drawing.Size(661, 442)
        Me.pnSctr.TabIndex = 10
        Me.pnSctr.Text = "pnSctr"
        '
        'NtsPanel2
        '
        Me.NtsPanel2.AllowDrop = True
        Me.NtsPanel2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.NtsPanel2.Appearance.Options.UseBackColor = True
        Me.NtsPanel2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.NtsPanel2.Controls.Add(Me.tsSctr)
        Me.NtsPanel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.NtsPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NtsPanel2.Location = New System.Drawing.Point(0, 113)
        Me.NtsPanel2.Name = "NtsPanel2"
        Me.NtsPanel2.NTSActiveTrasparency = True
        Me.NtsPanel2.Size = New System.Drawing.Size(661, 329)
        Me.NtsPanel2.TabIndex = 37
        Me.NtsPanel2.Text = "NtsPanel2"
        '
        'tsSctr
        '
        Me.tsSctr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tsSctr.Location = New System.Drawing.Point(0, 0)
        Me.tsSctr.Name = "tsSctr"
        Me.tsSctr.SelectedTabPage = Me.tsSctrPage1
        Me.tsSctr.Size = New System.Drawing.Size(661, 329)
        Me.tsSctr.TabIndex = 27
        Me.tsSctr.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tsSctrPage1, Me.tsSctrPage2, Me.tsSctrPage3, Me.tsSctrPage4, Me.tsSctrPage5})
        '
        'tsSctrPage1
        '
        Me.tsSctrPage1.AllowDrop = True
        Me.tsSctrPage1.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.tsSctrPage1.Appearance.Header.Options.UseFont = True
        Me.tsSctrPage1.Controls.Add(Me.pnSctrPage1)
        Me.tsSctrPage1.Enable = True
        Me.tsSctrPage1.Name = "tsSctrPage1"
        Me.tsSctrPage1.Size = New System.Drawing.Size(652, 299)
        Me.tsSctrPage1.Text = "Committente"
        '
        'pnSctrPage1
        '
        Me.pnSctrPage1.AllowDrop = True
        Me.pnSctrPage1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnSctrPage1.Appearance.Options.UseBackColor = True
        Me.pnSctrPage1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnSctrPage1.Controls.Add(Me.edEt_commmail)
        Me.pnSctrPage1.Controls.Add(Me.edEt_commpi)
        Me.pnSctrPage1.Controls.Add(Me.lbEt_commmail)
        Me.pnSctrPage1.Controls.Add(Me.edEt_commtel)
        Me.pnSctrPage1.Controls.Add(Me.lbEt_commpi)
        Me.pnSctrPage1.Controls.Add(Me.edEt_commcf)
        Me.pnSctrPage1.Controls.Add(Me.lbEt_commcf)
        Me.pnSctrPage1.Controls.Add(Me.lbEt_commtel)
        Me.pnSctrPage1.Controls.Add(Me.edXx_commstat)
        Me.pnSctrPage1.Controls.Add(Me.lbEt_commcitt)
        Me.pnSctrPage1.Controls.Add(Me.edEt_commcitt)
        Me.pnSctrPage1.Controls.Add(Me.edEt_commind)
        Me.pnSctrPage1.Controls.Add(Me.lbEt_commstat)
        Me.pnSctrPage1.Controls.Add(Me.lbEt_commcap)
        Me.pnSctrPage1.Controls.Add(Me.edEt_commstat)
        Me.pnSctrPage1.Controls.Add(Me.lbEt_commind)
        Me.pnSctrPage1.Controls.Add(Me.edEt_commcap)
        Me.pnSctrPage1.Controls.Add(Me.edEt_commprov)
        Me.pnSctrPage1.Controls.Add(Me.lbEt_commprov)
        Me.pnSctrPage1.Controls.Add(Me.edEt_commrs2)
        Me.pnSctrPage1.Controls.Add(Me.lbEt_commrs1)
        Me.pnSctrPage1.Controls.Add(Me.edEt_commrs1)
        Me.pnSctrPage1.Controls.Add(Me.lbEt_commdest)
        Me.pnSctrPage1.Controls.Add(Me.edEt_commdest)
        Me.pnSctrPage1.Controls.Add(Me.lbEt_commcod)
        Me.pnSctrPage1.Controls.Add(Me.edEt_commcod)
        Me.pnSctrPage1.Controls.Add(Me.lbEt_commtipo)
        Me.pnSctrPage1.Controls.Add(Me.cbEt_commtipo)
        Me.pnSctrPage1.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnSctrPage1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnSctrPage1.Location = New System.Drawing.Point(0, 0)
        Me.pnSctrPage1.Name = "pnSctrPage1"
        Me.pnSctrPage1.NTSActiveTrasparency = True
        Me.pnSctrPage1.Size = New System.Drawing.Size(652, 299)
        Me.pnSctrPage1.TabIndex = 0
        Me.pnSctrPage1.Text = "pnSctrPage1"
        '
        'edEt_commmail
        '
        Me.edEt_commmail.Cursor = System.Windows.Forms.Cursors.Default
        Me.edEt_commmail.Location = New System.Drawing.Point(442, 194)
        Me.edEt_commmail.Name = "edEt_commmail"
        Me.edEt_commmail.NTSDbField = ""
        Me.edEt_commmail.NTSForzaVisZoom = False
        Me.edEt_commmail.NTSOldValue = ""
        Me.edEt_commmail.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edEt_commmail.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edEt_commmail.Properties.AutoHeight = False
        Me.edEt_commmail.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edEt_commmail.Properties.MaxLength = 65536
        Me.edEt_commmail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edEt_commmail.Size = New System.Drawing.Size(194, 20)
        Me.edEt_commmail.TabIndex = 599
        '
        'edEt_commpi
        '
        Me.edEt_commpi.Cursor = System.Windows.Forms.Cursors.Default
        Me.edEt_commpi.Location = New System.Drawing.Point(442, 168)
        Me.edEt_commpi.Name = "edEt_commpi"
        Me.edEt_commpi.NTSDbField = ""
        Me.edEt_commpi.NTSForzaVisZoom = False
        Me.edEt_commpi.NTSOldValue = ""
        Me.edEt_commpi.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edEt_commpi.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edEt_commpi.Properties.AutoHeight = False
        Me.edEt_commpi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edEt_commpi.Properties.MaxLength = 65536
        Me.edEt_commpi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edEt_commpi.Size = New System.Drawing.Size(194, 20)
        Me.edEt_commpi.TabIndex = 597
        '
        'lbEt_commmail
        '
        Me.lbEt_commmail.AutoSize = True
        Me.lbEt_commmail.BackColor = System.Drawing.Color.Transparent
        Me.lbEt_commmail.Location = New System.Drawing.Point(335, 197)
        Me.lbEt_commmail.Name = "lbEt_commmail"
        Me.lbEt_commmail.NTSDbField = ""
        Me.lbEt_commmail.Size = New System.Drawing.Size(35, 13)
        Me.lbEt_commmail.TabIndex = 595
        Me.lbEt_commmail.Text = "E-mail"
        Me.lbEt_commmail.Tooltip = ""
        Me.lbEt_commmail.UseMnemonic = False
        '
        'edEt_commtel
        '
        Me.edEt_commtel.Cursor = System.Windows.Forms.Cursors.Default
        Me.edEt_commtel.Location = New System.Drawing.Point(115, 194)
        Me.edEt_commtel.Name = "edEt_commtel"
        Me.edEt_commtel.NTSDbField = ""
        Me.edEt_commtel.NTSForzaVisZoom = False
        Me.edEt_commtel.NTSOldValue = ""
        Me.edEt_commtel.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edEt_commtel.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edEt_commtel.Properties.AutoHeight = False
        Me.edEt_commtel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edEt_commtel.Properties.MaxLength = 65536
        Me.edEt_commtel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edEt_commtel.Size = New System.Drawing.Size(194, 20)
        Me.edEt_commtel.TabIndex = 598
        '
        'lbEt_commpi
        '
        Me.lbEt_commpi.AutoSize = True
        Me.lbEt_commpi.BackColor = System.Drawing.Color.Transparent
        Me.lbEt_commpi.Location = New System.Drawing.Point(335, 171)
        Me.lbEt_commpi.Name = "lbEt_commpi"
        Me.lbEt_commpi.NTSDbField = ""
        Me.lbEt_commpi.Size = New System.Drawing.Size(59, 13)
        Me.lbEt_commpi.TabIndex = 593
        Me.lbEt_commpi.Text = "Partita IVA"
        Me.lbEt_commpi.Tooltip = ""
        Me.lbEt_commpi.UseMnemonic = False
        '
        'edEt_commcf
        '
        Me.edEt_commcf.Cursor = System.Windows.Forms.Cursors.Default
        Me.edEt_commcf.Location = New System.Drawing.Point(115, 168)
        Me.edEt_commcf.Name = "edEt_commcf"
        Me.edEt_commcf.NTSDbField = ""
        Me.edEt_commcf.NTSForzaVisZoom = False
        Me.edEt_commcf.NTSOldValue = ""
        Me.edEt_commcf.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edEt_commcf.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edEt_commcf.Properties.AutoHeight = False
        Me.edEt_commcf.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edEt_commcf.Properties.MaxLength = 65536
        Me.edEt_commcf.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edEt_commcf.Size = New System.Drawing.Size(194, 20)
        Me.edEt_commcf.TabIndex = 596
        '
        'lbEt_commcf
        '
        Me.lbEt_commcf.AutoSize = True
        Me.lbEt_commcf.BackColor = System.Drawing.Color.Transparent
        Me.lbEt_commcf.Location = New System.Drawing.Point(8, 171)
        Me.lbEt_commcf.Name = "lbEt_commcf"
        Me.lbEt_commcf.NTSDbField = ""
        Me.lbEt_commcf.Size = New System.Drawing.Size(63, 13)
        Me.lbEt_commcf.TabIndex = 592
        Me.lbEt_commcf.Text = "Cod. fiscale"
        Me.lbEt_commcf.Tooltip = ""
        Me.lbEt_commcf.UseMnemonic = False
        '
        'lbEt_commtel
        '
        Me.lbEt_commtel.AutoSize = True
        Me.lbEt_commtel.BackColor = System.Drawing.Color.Transparent
        Me.lbEt_commtel.Location = New System.Drawing.Point(8, 197)
        Me.lbEt_commtel.Name = "lbEt_commtel"
        Me.lbEt_commtel.NTSDbField = ""
        Me.lbEt_commtel.Size = New System.Drawing.Size(49, 13)
        Me.lbEt_commtel.TabIndex = 594
        Me.lbEt_commtel.Text = "Telefono"
        Me.lbEt_commtel.Tooltip = ""
        Me.lbEt_commtel.UseMnemonic = False
        '
        'edXx_commstat
        '
        Me.edXx_commstat.BackColor = System.Drawing.Color.Transparent
        Me.edXx_commstat.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.edXx_commstat.Location = New System.Drawing.Point(511, 142)
        Me.edXx_commstat.Name = "edXx_commstat"
        Me.edXx_commstat.NTSDbField = ""
        Me.edXx_commstat.Size = New System.Drawing.Size(125, 20)
        Me.edXx_commstat.TabIndex = 591
        Me.edXx_commstat.Tooltip = ""
        Me.edXx_commstat.UseMnemonic = False
        '
        'lbEt_commcitt
        '
        Me.lbEt_commcitt.AutoSize = True
        Me.lbEt_commcitt.BackColor = System.Drawing.Color.Transparent
        Me.lbEt_commcitt.Location = New System.Drawing.Point(8, 119)
        Me.lbEt_commcitt.Name = "lbEt_commcitt"
        Me.lbEt_commcitt.NTSDbField = ""
        Me.lbEt_commcitt.Size = New System.Drawing.Size(67, 13)
        Me.lbEt_commcitt.TabIndex = 583
        Me.lbEt_commcitt.Text = "Citta/località"
        Me.lbEt_commcitt.Tooltip = ""
        Me.lbEt_commcitt.UseMnemonic = False
        '
        'edEt_commcitt
        '
        Me.edEt_commcitt.Cursor = System.Windows.Forms.Cursors.Default
        Me.edEt_commcitt.Location = New System.Drawing.Point(115, 116)
        Me.edEt_commcitt.Name = "edEt_commcitt"
        Me.edEt_commcitt.NTSDbField = ""
        Me.edEt_commcitt.NTSForzaVisZoom = False
        Me.edEt_commcitt.NTSOldValue = ""
        Me.edEt_commcitt.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edEt_commcitt.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edEt_commcitt.Properties.AutoHeight = False
        Me.edEt_commcitt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edEt_commcitt.Properties.MaxLength = 65536
        Me.edEt_commcitt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edEt_commcitt.Size = New System.Drawing.Size(521, 20)
        Me.edEt_commcitt.TabIndex = 588
        '
        'edEt_commind
        '
        Me.edEt_commind.Cursor = System.Windows.Forms.Cursors.Default
        Me.edEt_commind.Location = New System.Drawing.Point(115, 90)
        Me.edEt_commind.Name = "edEt_commind"
        Me.edEt_commind.NTSDbField = ""
        Me.edEt_commind.NTSForzaVisZoom = False
        Me.edEt_commind.NTSOldValue = ""
        Me.edEt_commind.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edEt_commind.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edEt_commind.Properties.AutoHeight = False
        Me.edEt_commind.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edEt_commind.Properties.MaxLength = 65536
        Me.edEt_commind.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edEt_commind.Size = New System.Drawing.Size(521, 20)
        Me.edEt_commind.TabIndex = 586
        '
        'lbEt_commstat
        '
        Me.lbEt_commstat.AutoSize = True
        Me.lbEt_commstat.BackColor = System.Drawing.Color.Transparent
        Me.lbEt_commstat.Location = New System.Drawing.Point(335, 143)
        Me.lbEt_commstat.Name = "lbEt_commstat"
        Me.lbEt_commstat.NTSDbField = ""
        Me.lbEt_commstat.Size = New System.Drawing.Size(58, 13)
        Me.lbEt_commstat.TabIndex = 585
        Me.lbEt_commstat.Text = "Cod. stato"
        Me.lbEt_commstat.Tooltip = ""
        Me.lbEt_commstat.UseMnemonic = False
        '
        'lbEt_commcap
        '
        Me.lbEt_commcap.AutoSize = True
        Me.lbEt_commcap.BackColor = System.Drawing.Color.Transparent
        Me.lbEt_commcap.Location = New System.Drawing.Point(8, 145)
        Me.lbEt_commcap.Name = "lbEt_commcap"
        Me.lbEt_commcap.NTSDbField = ""
        Me.lbEt_commcap.Size = New System.Drawing.Size(26, 13)
        Me.lbEt_commcap.TabIndex = 582
        Me.lbEt_commcap.Text = "Cap"
        Me.lbEt_commcap.Tooltip = ""
        Me.lbEt_commcap.UseMnemonic = False
        '
        'edEt_commstat
        '
        Me.edEt_commstat.Cursor = System.Windows.Forms.Cursors.Default
        Me.edEt_commstat.Location = New System.Drawing.Point(442, 142)
        Me.edEt_commstat.Name = "edEt_commstat"
        Me.edEt_commstat.NTSDbField = ""
        Me.edEt_commstat.NTSForzaVisZoom = False
        Me.edEt_commstat.NTSOldValue = ""
        Me.edEt_commstat.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edEt_commstat.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edEt_commstat.Properties.AutoHeight = False
        Me.edEt_commstat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edEt_commstat.Properties.MaxLength = 65536
        Me.edEt_commstat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edEt_commstat.Size = New System.Drawing.Size(63, 20)
        Me.edEt_commstat.TabIndex = 590
        '
        'lbEt_commind
        '
        Me.lbEt_commind.AutoSize = True
        Me.lbEt_commind.BackColor = System.Drawing.Color.Transparent
        Me.lbEt_commind.Location = New System.Drawing.Point(8, 93)
        Me.lbEt_commind.Name = "lbEt_commind"
        Me.lbEt_commind.NTSDbField = ""
        Me.lbEt_commind.Size = New System.Drawing.Size(47, 13)
        Me.lbEt_commind.TabIndex = 581
        Me.lbEt_commind.Text = "Indirizzo"
        Me.lbEt_commind.Tooltip = ""
        Me.lbEt_commind.UseMnemonic = False
        '
        'edEt_commcap
        '
        Me.edEt_commcap.Cursor = System.Windows.Forms.Cursors.Default
        Me.edEt_commcap.Location = New System.Drawing.Point(115, 142)
        Me.edEt_commcap.Name = "edEt_commcap"
        Me.edEt_commcap.NTSDbField = ""
        Me.edEt_commcap.NTSForzaVisZoom = False
        Me.edEt_commcap.NTSOldValue = ""
        Me.edEt_commcap.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edEt_commcap.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edEt_commcap.Properties.AutoHeight = False
        Me.edEt_commcap.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edEt_commcap.Properties.MaxLength = 65536
        Me.edEt_commcap.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edEt_commcap.Size = New System.Drawing.Size(63, 20)
        Me.edEt_commcap.TabIndex = 587
        '
        'edEt_commprov
        '
        Me.edEt_commprov.Cursor = System.Windows.Forms.Cursors.Default
        Me.edEt_commprov.Location = New System.Drawing.Point(263, 142)
        Me.edEt_commprov.Name = "edEt_commprov"
        Me.edEt_commprov.NTSDbField = ""
        Me.edEt_commprov.NTSForzaVisZoom = False
        Me.edEt_commprov.NTSOldValue = ""
        Me.edEt_commprov.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edEt_commprov.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edEt_commprov.Properties.AutoHeight = False
        Me.edEt_commprov.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edEt_commprov.Properties.MaxLength = 65536
        Me.edEt_commprov.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edEt_commprov.Size = New System.Drawing.Size(45, 20)
        Me.edEt_commprov.TabIndex = 589
        '
        'lbEt_commprov
        '
        Me.lbEt_commprov.AutoSize = True
        Me.lbEt_commprov.BackColor = System.Drawing.Color.Transparent
        Me.lbEt_commprov.Location = New System.Drawing.Point(184, 145)
        Me.lbEt_commprov.Name = "lbEt_commprov"
        Me.lbEt_commprov.NTSDbField = ""
        Me.lbEt_commprov.Size = New System.Drawing.Size(50, 13)
        Me.lbEt_commprov.TabIndex = 584
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

End Class
