Partial Public Class FRMMGTERM_F
    Inherits SytaVan.FRM__CHIL
    Public Overridable Sub InitializeComponent()
        Me.cmdAnnulla = New SytaVan.NTSButton()
        Me.cmdOk = New SytaVan.NTSButton()
        Me.ckExecute = New SytaVan.NTSCheckBox()
        Me.lbCommand = New SytaVan.NTSLabel()
        Me.cmdCommand = New SytaVan.NTSButton()
        Me.pnMain = New SytaVan.NTSPanel()
        Me.tcImport = New SytaVan.NTSTabControl()
        Me.tpTerminale = New SytaVan.NTSTabPage()
        Me.NtsPanel1 = New SytaVan.NTSPanel()
        Me.frmTipofile = New SytaVan.NTSGroupBox()
        Me.edDecSep = New SytaVan.NTSTextBoxStr()
        Me.lbDecSep = New SytaVan.NTSLabel()
        Me.edSepField = New SytaVan.NTSTextBoxStr()
        Me.opDelim = New SytaVan.NTSRadioButton()
        Me.opFixed = New SytaVan.NTSRadioButton()
        Me.frmCampi = New SytaVan.NTSGroupBox()
        Me.cbCampi = New SytaVan.NTSComboBox()
        Me.lbSeparatoriDate = New SytaVan.NTSLabel()
        Me.lbDatconsA = New SytaVan.NTSLabel()
        Me.lbDatconsDa = New SytaVan.NTSLabel()
        Me.edDatconsA = New SytaVan.NTSTextBoxNum()
        Me.edDatconsDa = New SytaVan.NTSTextBoxNum()
        Me.lbPosDatcons = New SytaVan.NTSLabel()
        Me.edPosDatcons = New SytaVan.NTSTextBoxNum()
        Me.ckDatcons = New SytaVan.NTSCheckBox()
        Me.lbDodici = New SytaVan.NTSLabel()
        Me.lbDesintA = New SytaVan.NTSLabel()
        Me.lbDesintDa = New SytaVan.NTSLabel()
        Me.edDesintA = New SytaVan.NTSTextBoxNum()
        Me.edDesintDa = New SytaVan.NTSTextBoxNum()
        Me.lbPosDesint = New SytaVan.NTSLabel()
        Me.edPosDesint = New SytaVan.NTSTextBoxNum()
        Me.ckDesint = New SytaVan.NTSCheckBox()
        Me.lbTre = New SytaVan.NTSLabel()
        Me.lbDivSc2 = New SytaVan.NTSLabel()
        Me.edDivSc2 = New SytaVan.NTSTextBoxNum()
        Me.lbSc2A = New SytaVan.NTSLabel()
        Me.lbSc2Da = New SytaVan.NTSLabel()
        Me.edSc2A = New SytaVan.NTSTextBoxNum()
        Me.edSc2Da = New SytaVan.NTSTextBoxNum()
        Me.lbPosSc2 = New SytaVan.NTSLabel()
        Me.edPosSc2 = New SytaVan.NTSTextBoxNum()
        Me.ckSconto2 = New SytaVan.NTSCheckBox()
        Me.lbSette = New SytaVan.NTSLabel()
        Me.lbDivSc1 = New SytaVan.NTSLabel()
        Me.edDivSc1 = New SytaVan.NTSTextBoxNum()
        Me.lbSc1A = New SytaVan.NTSLabel()
        Me.lbSc1Da = New SytaVan.NTSLabel()
        Me.edSc1A = New SytaVan.NTSTextBoxNum()
        Me.edSc1Da = New SytaVan.NTSTextBoxNum()
        Me.lbPosSc1 = New SytaVan.NTSLabel()
        Me.edPosSc1 = New SytaVan.NTSTextBoxNum()
        Me.ckSconto1 = New SytaVan.NTSCheckBox()
        Me.lbSei = New SytaVan.NTSLabel()
        Me.lbDivPrezzo = New SytaVan.NTSLabel()
        Me.lbDivQuant = New SytaVan.NTSLabel()
        Me.edDivPrezzo = New SytaVan.NTSTextBoxNum()
        Me.edDivQuant = New SytaVan.NTSTextBoxNum()
        Me.lbPreA = New SytaVan.NTSLabel()
        Me.lbPreDa = New SytaVan.NTSLabel()
        Me.edPreA = New SytaVan.NTSTextBoxNum()
        Me.edPreDa = New SytaVan.NTSTextBoxNum()
        Me.lbQuantA = New SytaVan.NTSLabel()
        Me.lbQuantDa = New SytaVan.NTSLabel()
        Me.edQuantA = New SytaVan.NTSTextBoxNum()
        Me.edQuantDa = New SytaVan.NTSTextBoxNum()
        Me.lbDescrA = New SytaVan.NTSLabel()
        Me.lbDescrDa = New SytaVan.NTSLabel()
        Me.edDescrA = New SytaVan.NTSTextBoxNum()
        Me.edDescrDa = New SytaVan.NTSTextBoxNum()
        Me.lbArtA = New SytaVan.NTSLabel()
        Me.lbArtDa = New SytaVan.NTSLabel()
        Me.edArtA = New SytaVan.NTSTextBoxNum()
        Me.edArtDa = New SytaVan.NTSTextBoxNum()
        Me.lbPosPre = New SytaVan.NTSLabel()
        Me.lbPosQua = New SytaVan.NTSLabel()
        Me.lbPosDescr = New SytaVan.NTSLabel()
        Me.lbPosArt = New SytaVan.NTSLabel()
        Me.edPosArt = New SytaVan.NTSTextBoxNum()
        Me.edPosPre = New SytaVan.NTSTextBoxNum()
        Me.edPosQua = New SytaVan.NTSTextBoxNum()
        Me.edPosDescr = New SytaVan.NTSTextBoxNum()
        Me.ckBarcodeConfez = New SytaVan.NTSCheckBox()
        Me.ckPrezzo = New SytaVan.NTSCheckBox()
        Me.ckQuant = New SytaVan.NTSCheckBox()
        Me.ckDescrizione = New SytaVan.NTSCheckBox()
        Me.lbCinque = New SytaVan.NTSLabel()
        Me.lbQuattro = New SytaVan.NTSLabel()
        Me.lbDue = New SytaVan.NTSLabel()
        Me.lbUno = New SytaVan.NTSLabel()
        Me.lbNomeFile = New SytaVan.NTSLabel()
        Me.ckSilent = New SytaVan.NTSCheckBox()
        Me.ckShowLog = New SytaVan.NTSCheckBox()
        Me.edNomeFile = New SytaVan.NTSTextBoxStr()
        Me.ckDelFile = New SytaVan.NTSCheckBox()
        Me.ckIgnore1rk = New SytaVan.NTSCheckBox()
        Me.cmdNomeFile = New SytaVan.NTSButton()
        Me.tpExport = New SytaVan.NTSTabPage()
        Me.pnExport = New SytaVan.NTSPanel()
        Me.ckTipoRigaE = New SytaVan.NTSCheckBox()
        Me.cmdCancellaE = New SytaVan.NTSButton()
        Me.ckExecuteE = New SytaVan.NTSCheckBox()
        Me.grExport = New SytaVan.NTSGrid()
        Me.grvExport = New SytaVan.NTSGridView()
        Me.xx_nomee = New SytaVan.NTSGridColumn()
        Me.xx_pose = New SytaVan.NTSGridColumn()
        Me.xx_lune = New SytaVan.NTSGridColumn()
        Me.xx_dive = New SytaVan.NTSGridColumn()
        Me.frmTipofileE = New SytaVan.NTSGroupBox()
        Me.edSepFieldE = New SytaVan.NTSTextBoxStr()
        Me.opDelimE = New SytaVan.NTSRadioButton()
        Me.opFixedE = New SytaVan.NTSRadioButton()
        Me.lbNomeFileE = New SytaVan.NTSLabel()
        Me.lbCommandE = New SytaVan.NTSLabel()
        Me.ckSilentE = New SytaVan.NTSCheckBox()
        Me.ckRimuoviVbcrlf = New SytaVan.NTSCheckBox()
        Me.ckShowLogE = New SytaVan.NTSCheckBox()
        Me.edNomeFileE = New SytaVan.NTSTextBoxStr()
        Me.cmdCommandE = New SytaVan.NTSButton()
        Me.cmdNomeFileE = New SytaVan.NTSButton()
        Me.ckGenTracciatoE = New SytaVan.NTSCheckBox()
        Me.tpImport = New SytaVan.NTSTabPage()
        Me.NtsPanel2 = New SytaVan.NTSPanel()
        Me.ckTipoRigaI = New SytaVan.NTSCheckBox()
        Me.cmdCancellaI = New SytaVan.NTSButton()
        Me.ckExecuteI = New SytaVan.NTSCheckBox()
        Me.grImport = New SytaVan.NTSGrid()
        Me.grvImport = New SytaVan.NTSGridView()
        Me.xx_nomei = New SytaVan.NTSGridColumn()
        Me.xx_posi = New SytaVan.NTSGridColumn()
        Me.xx_luni = New SytaVan.NTSGridColumn()
        Me.xx_divi = New SytaVan.NTSGridColumn()
        Me.frmTipofileI = New SytaVan.NTSGroupBox()
        Me.edDecSepI = New SytaVan.NTSTextBoxStr()
        Me.lbDecSepI = New SytaVan.NTSLabel()
        Me.edSepFieldI = New SytaVan.NTSTextBoxStr()
        Me.opDelimI = New SytaVan.NTSRadioButton()
        Me.opFixedI = New SytaVan.NTSRadioButton()
        Me.ckProvvI = New SytaVan.NTSCheckBox()
        Me.lbNomeFileI = New SytaVan.NTSLabel()
        Me.ckScontiI = New SytaVan.NTSCheckBox()
        Me.ckSilentI = New SytaVan.NTSCheckBox()
        Me.ckPrezziI = New SytaVan.NTSCheckBox()
        Me.edNomeFileI = New SytaVan.NTSTextBoxStr()
        Me.ckDelFileI = New SytaVan.NTSCheckBox()
        Me.lbCommandI = New SytaVan.NTSLabel()
        Me.cmdNomeFileI = New SytaVan.NTSButton()
        Me.ckShowLogI = New SytaVan.NTSCheckBox()
        Me.ckIgnore1rkI = New SytaVan.NTSCheckBox()
        Me.cmdCommandI = New SytaVan.NTSButton()
        Me.lbAvviso = New SytaVan.NTSLabel()
        CType(Me.ckExecute.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnMain.SuspendLayout()
        CType(Me.tcImport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tcImport.SuspendLayout()
        Me.tpTerminale.SuspendLayout()
        CType(Me.NtsPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NtsPanel1.SuspendLayout()
        CType(Me.frmTipofile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frmTipofile.SuspendLayout()
        CType(Me.edDecSep.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSepField.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opDelim.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opFixed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.frmCampi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frmCampi.SuspendLayout()
        CType(Me.cbCampi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDatconsA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDatconsDa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPosDatcons.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckDatcons.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDesintA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDesintDa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPosDesint.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckDesint.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDivSc2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSc2A.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSc2Da.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPosSc2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckSconto2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDivSc1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSc1A.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSc1Da.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPosSc1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckSconto1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDivPrezzo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDivQuant.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPreA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPreDa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edQuantA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edQuantDa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDescrA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDescrDa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edArtA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edArtDa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPosArt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPosPre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPosQua.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPosDescr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckBarcodeConfez.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckPrezzo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckQuant.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckDescrizione.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckSilent.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckShowLog.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edNomeFile.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckDelFile.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckIgnore1rk.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpExport.SuspendLayout()
        CType(Me.pnExport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnExport.SuspendLayout()
        CType(Me.ckTipoRigaE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckExecuteE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grExport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvExport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.frmTipofileE, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frmTipofileE.SuspendLayout()
        CType(Me.edSepFieldE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opDelimE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opFixedE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckSilentE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckRimuoviVbcrlf.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckShowLogE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edNomeFileE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckGenTracciatoE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpImport.SuspendLayout()
        CType(Me.NtsPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NtsPanel2.SuspendLayout()
        CType(Me.ckTipoRigaI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckExecuteI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grImport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvImport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.frmTipofileI, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frmTipofileI.SuspendLayout()
        CType(Me.edDecSepI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSepFieldI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opDelimI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opFixedI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckProvvI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckScontiI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckSilentI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckPrezziI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edNomeFileI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckDelFileI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckShowLogI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckIgnore1rkI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'frmPopup
        '
        Me.frmPopup.Appearance.BackColor = System.Drawing.SystemColors.Info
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
        'cmdAnnulla
        '
        Me.cmdAnnulla.ImageText = ""
        Me.cmdAnnulla.Location = New System.Drawing.Point(528, 48)
        Me.cmdAnnulla.Name = "cmdAnnulla"
        Me.cmdAnnulla.Size = New System.Drawing.Size(119, 24)
        Me.cmdAnnulla.TabIndex = 1
        Me.cmdAnnulla.Text = "&Annulla"
        '
        'cmdOk
        '
        Me.cmdOk.ImageText = ""
        Me.cmdOk.Location = New System.Drawing.Point(528, 24)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(119, 24)
        Me.cmdOk.TabIndex = 2
        Me.cmdOk.Text = "&Conferma"
        '
        'ckExecute
        '
        Me.ckExecute.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckExecute.Location = New System.Drawing.Point(3, 1)
        Me.ckExecute.Name = "ckExecute"
        Me.ckExecute.NTSCheckValue = "S"
        Me.ckExecute.NTSUnCheckValue = "N"
        Me.ckExecute.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckExecute.Properties.Appearance.Options.UseBackColor = True
        Me.ckExecute.Properties.Caption = "Esegui il comando"
        Me.ckExecute.Size = New System.Drawing.Size(112, 19)
        Me.ckExecute.TabIndex = 3
        '
        'lbCommand
        '
        Me.lbCommand.BackColor = System.Drawing.Color.Transparent
        Me.lbCommand.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbCommand.Location = New System.Drawing.Point(121, 0)
        Me.lbCommand.Name = "lbCommand"
        Me.lbCommand.NTSDbField = ""
        Me.lbCommand.Size = New System.Drawing.Size(343, 20)
        Me.lbCommand.TabIndex = 4
        Me.lbCommand.Tooltip = ""
        Me.lbCommand.UseMnemonic = False
        '
        'cmdCommand
        '
        Me.cmdCommand.ImageText = ""
        Me.cmdCommand.Location = New System.Drawing.Point(470, 0)
        Me.cmdCommand.Name = "cmdCommand"
        Me.cmdCommand.Size = New System.Drawing.Size(25, 20)
        Me.cmdCommand.TabIndex = 5
        Me.cmdCommand.Text = "..."
        '
        'pnMain
        '
        Me.pnMain.AllowDrop = True
        Me.pnMain.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnMain.Appearance.Options.UseBackColor = True
        Me.pnMain.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnMain.Controls.Add(Me.tcImport)
        Me.pnMain.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnMain.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnMain.Location = New System.Drawing.Point(0, 0)
        Me.pnMain.Name = "pnMain"
        Me.pnMain.NTSActiveTrasparency = True
        Me.pnMain.Size = New System.Drawing.Size(524, 390)
        Me.pnMain.TabIndex = 6
        Me.pnMain.Text = "NtsPanel1"
        '
        'tcImport
        '
        Me.tcImport.Location = New System.Drawing.Point(5, 0)
        Me.tcImport.Name = "tcImport"
        Me.tcImport.SelectedTabPage = Me.tpTerminale
        Me.tcImport.Size = New System.Drawing.Size(516, 388)
        Me.tcImport.TabIndex = 15
        Me.tcImport.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tpTerminale, Me.tpExport, Me.tpImport})
        '
        'tpTerminale
        '
        Me.tpTerminale.AllowDrop = True
        Me.tpTerminale.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.tpTerminale.Appearance.Header.Options.UseFont = True
        Me.tpTerminale.Controls.Add(Me.NtsPanel1)
        Me.tpTerminale.Enable = True
        Me.tpTerminale.Name = "tpTerminale"
        Me.tpTerminale.Size = New System.Drawing.Size(507, 358)
        Me.tpTerminale.Text = "&1 - File terminale"
        '
        'NtsPanel1
        '
        Me.NtsPanel1.AllowDrop = True
        Me.NtsPanel1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.NtsPanel1.Appearance.Options.UseBackColor = True
        Me.NtsPanel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.NtsPanel1.Controls.Add(Me.ckExecute)
        Me.NtsPanel1.Controls.Add(Me.frmTipofile)
        Me.NtsPanel1.Controls.Add(Me.frmCampi)
        Me.NtsPanel1.Controls.Add(Me.lbNomeFile)
        Me.NtsPanel1.Controls.Add(Me.lbCommand)
        Me.NtsPanel1.Controls.Add(Me.ckSilent)
        Me.NtsPanel1.Controls.Add(Me.ckShowLog)
        Me.NtsPanel1.Controls.Add(Me.edNomeFile)
        Me.NtsPanel1.Controls.Add(Me.cmdCommand)
        Me.NtsPanel1.Controls.Add(Me.ckDelFile)
        Me.NtsPanel1.Controls.Add(Me.ckIgnore1rk)
        Me.NtsPanel1.Controls.Add(Me.cmdNomeFile)
        Me.NtsPanel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.NtsPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NtsPanel1.Location = New System.Drawing.Point(0, 0)
        Me.NtsPanel1.Name = "NtsPanel1"
        Me.NtsPanel1.NTSActiveTrasparency = True
        Me.NtsPanel1.Size = New System.Drawing.Size(507, 358)
        Me.NtsPanel1.TabIndex = 15
        Me.NtsPanel1.Text = "NtsPanel1"
        '
        'frmTipofile
        '
        Me.frmTipofile.AllowDrop = True
        Me.frmTipofile.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.frmTipofile.Appearance.Options.UseBackColor = True
        Me.frmTipofile.Controls.Add(Me.edDecSep)
        Me.frmTipofile.Controls.Add(Me.lbDecSep)
        Me.frmTipofile.Controls.Add(Me.edSepField)
        Me.frmTipofile.Controls.Add(Me.opDelim)
        Me.frmTipofile.Controls.Add(Me.opFixed)
        Me.frmTipofile.Cursor = System.Windows.Forms.Cursors.Default
        Me.frmTipofile.Location = New System.Drawing.Point(6, 44)
        Me.frmTipofile.Name = "frmTipofile"
        Me.frmTipofile.Size = New System.Drawing.Size(192, 84)
        Me.frmTipofile.TabIndex = 9
        Me.frmTipofile.Text = "Tipo file"
        '
        'edDecSep
        '
        Me.edDecSep.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDecSep.EditValue = ","
        Me.edDecSep.Location = New System.Drawing.Point(158, 60)
        Me.edDecSep.Name = "edDecSep"
        Me.edDecSep.NTSDbField = ""
        Me.edDecSep.NTSForzaVisZoom = False
        Me.edDecSep.NTSOldValue = ","
        Me.edDecSep.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDecSep.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDecSep.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edDecSep.Properties.MaxLength = 65536
        Me.edDecSep.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDecSep.Size = New System.Drawing.Size(24, 20)
        Me.edDecSep.TabIndex = 10
        '
        'lbDecSep
        '
        Me.lbDecSep.AutoSize = True
        Me.lbDecSep.BackColor = System.Drawing.Color.Transparent
        Me.lbDecSep.Location = New System.Drawing.Point(22, 63)
        Me.lbDecSep.Name = "lbDecSep"
        Me.lbDecSep.NTSDbField = ""
        Me.lbDecSep.Size = New System.Drawing.Size(105, 13)
        Me.lbDecSep.TabIndex = 9
        Me.lbDecSep.Text = "Separatore decimale"
        Me.lbDecSep.Tooltip = ""
        Me.lbDecSep.UseMnemonic = False
        '
        'edSepField
        '
        Me.edSepField.Cursor = System.Windows.Forms.Cursors.Default
        Me.edSepField.EditValue = ";"
        Me.edSepField.Enabled = False
        Me.edSepField.Location = New System.Drawing.Point(158, 39)
        Me.edSepField.Name = "edSepField"
        Me.edSepField.NTSDbField = ""
        Me.edSepField.NTSForzaVisZoom = False
        Me.edSepField.NTSOldValue = ";"
        Me.edSepField.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edSepField.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edSepField.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edSepField.Properties.MaxLength = 65536
        Me.edSepField.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edSepField.Size = New System.Drawing.Size(24, 20)
        Me.edSepField.TabIndex = 2
        '
        'opDelim
        '
        Me.opDelim.Cursor = System.Windows.Forms.Cursors.Default
        Me.opDelim.Location = New System.Drawing.Point(5, 40)
        Me.opDelim.Name = "opDelim"
        Me.opDelim.NTSCheckValue = "S"
        Me.opDelim.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opDelim.Properties.Appearance.Options.UseBackColor = True
        Me.opDelim.Properties.Caption = "Separatore di campo"
        Me.opDelim.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opDelim.Size = New System.Drawing.Size(127, 19)
        Me.opDelim.TabIndex = 1
        '
        'opFixed
        '
        Me.opFixed.Cursor = System.Windows.Forms.Cursors.Default
        Me.opFixed.EditValue = True
        Me.opFixed.Location = New System.Drawing.Point(5, 20)
        Me.opFixed.Name = "opFixed"
        Me.opFixed.NTSCheckValue = "S"
        Me.opFixed.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opFixed.Properties.Appearance.Options.UseBackColor = True
        Me.opFixed.Properties.Caption = "Posizioni fisse"
        Me.opFixed.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opFixed.Size = New System.Drawing.Size(99, 19)
        Me.opFixed.TabIndex = 0
        '
        'frmCampi
        '
        Me.frmCampi.AllowDrop = True
        Me.frmCampi.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.frmCampi.Appearance.Options.UseBackColor = True
        Me.frmCampi.Controls.Add(Me.cbCampi)
        Me.frmCampi.Controls.Add(Me.lbSeparatoriDate)
        Me.frmCampi.Controls.Add(Me.lbDatconsA)
        Me.frmCampi.Controls.Add(Me.lbDatconsDa)
        Me.frmCampi.Controls.Add(Me.edDatconsA)
        Me.frmCampi.Controls.Add(Me.edDatconsDa)
        Me.frmCampi.Controls.Add(Me.lbPosDatcons)
        Me.frmCampi.Controls.Add(Me.edPosDatcons)
        Me.frmCampi.Controls.Add(Me.ckDatcons)
        Me.frmCampi.Controls.Add(Me.lbDodici)
        Me.frmCampi.Controls.Add(Me.lbDesintA)
        Me.frmCampi.Controls.Add(Me.lbDesintDa)
        Me.frmCampi.Controls.Add(Me.edDesintA)
        Me.frmCampi.Controls.Add(Me.edDesintDa)
        Me.frmCampi.Controls.Add(Me.lbPosDesint)
        Me.frmCampi.Controls.Add(Me.edPosDesint)
        Me.frmCampi.Controls.Add(Me.ckDesint)
        Me.frmCampi.Controls.Add(Me.lbTre)
        Me.frmCampi.Controls.Add(Me.lbDivSc2)
        Me.frmCampi.Controls.Add(Me.edDivSc2)
        Me.frmCampi.Controls.Add(Me.lbSc2A)
        Me.frmCampi.Controls.Add(Me.lbSc2Da)
        Me.frmCampi.Controls.Add(Me.edSc2A)
        Me.frmCampi.Controls.Add(Me.edSc2Da)
        Me.frmCampi.Controls.Add(Me.lbPosSc2)
        Me.frmCampi.Controls.Add(Me.edPosSc2)
        Me.frmCampi.Controls.Add(Me.ckSconto2)
        Me.frmCampi.Controls.Add(Me.lbSette)
        Me.frmCampi.Controls.Add(Me.lbDivSc1)
        Me.frmCampi.Controls.Add(Me.edDivSc1)
        Me.frmCampi.Controls.Add(Me.lbSc1A)
        Me.frmCampi.Controls.Add(Me.lbSc1Da)
        Me.frmCampi.Controls.Add(Me.edSc1A)
        Me.frmCampi.Controls.Add(Me.edSc1Da)
        Me.frmCampi.Controls.Add(Me.lbPosSc1)
        Me.frmCampi.Controls.Add(Me.edPosSc1)
        Me.frmCampi.Controls.Add(Me.ckSconto1)
        Me.frmCampi.Controls.Add(Me.lbSei)
        Me.frmCampi.Controls.Add(Me.lbDivPrezzo)
        Me.frmCampi.Controls.Add(Me.lbDivQuant)
        Me.frmCampi.Controls.Add(Me.edDivPrezzo)
        Me.frmCampi.Controls.Add(Me.edDivQuant)
        Me.frmCampi.Controls.Add(Me.lbPreA)
        Me.frmCampi.Controls.Add(Me.lbPreDa)
        Me.frmCampi.Controls.Add(Me.edPreA)
        Me.frmCampi.Controls.Add(Me.edPreDa)
        Me.frmCampi.Controls.Add(Me.lbQuantA)
        Me.frmCampi.Controls.Add(Me.lbQuantDa)
        Me.frmCampi.Controls.Add(Me.edQuantA)
        Me.frmCampi.Controls.Add(Me.edQuantDa)
        Me.frmCampi.Controls.Add(Me.lbDescrA)
        Me.frmCampi.Controls.Add(Me.lbDescrDa)
        Me.frmCampi.Controls.Add(Me.edDescrA)
        Me.frmCampi.Controls.Add(Me.edDescrDa)
        Me.frmCampi.Controls.Add(Me.lbArtA)
        Me.frmCampi.Controls.Add(Me.lbArtDa)
        Me.frmCampi.Controls.Add(Me.edArtA)
        Me.frmCampi.Controls.Add(Me.edArtDa)
        Me.frmCampi.Controls.Add(Me.lbPosPre)
        Me.frmCampi.Controls.Add(Me.lbPosQua)
        Me.frmCampi.Controls.Add(Me.lbPosDescr)
        Me.frmCampi.Controls.Add(Me.lbPosArt)
        Me.frmCampi.Controls.Add(Me.edPosArt)
        Me.frmCampi.Controls.Add(Me.edPosPre)
        Me.frmCampi.Controls.Add(Me.edPosQua)
        Me.frmCampi.Controls.Add(Me.edPosDescr)
        Me.frmCampi.Controls.Add(Me.ckBarcodeConfez)
        Me.frmCampi.Controls.Add(Me.ckPrezzo)
        Me.frmCampi.Controls.Add(Me.ckQuant)
        Me.frmCampi.Controls.Add(Me.ckDescrizione)
        Me.frmCampi.Controls.Add(Me.lbCinque)
        Me.frmCampi.Controls.Add(Me.lbQuattro)
        Me.frmCampi.Controls.Add(Me.lbDue)
        Me.frmCampi.Controls.Add(Me.lbUno)
        Me.frmCampi.Cursor = System.Windows.Forms.Cursors.Default
        Me.frmCampi.Location = New System.Drawing.Point(4, 129)
        Me.frmCampi.Name = "frmCampi"
        Me.frmCampi.Size = New System.Drawing.Size(499, 225)
        Me.frmCampi.TabIndex = 14
        Me.frmCampi.Text = "Campi"
        '
        'cbCampi
        '
        Me.cbCampi.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbCampi.DataSource = Nothing
        Me.cbCampi.DisplayMember = ""
        Me.cbCampi.Location = New System.Drawing.Point(20, 42)
        Me.cbCampi.Name = "cbCampi"
        Me.cbCampi.NTSDbField = ""
        Me.cbCampi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbCampi.Properties.DropDownRows = 30
        Me.cbCampi.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbCampi.SelectedValue = ""
        Me.cbCampi.Size = New System.Drawing.Size(129, 20)
        Me.cbCampi.TabIndex = 675
        Me.cbCampi.ValueMember = ""
        '
        'lbSeparatoriDate
        '
        Me.lbSeparatoriDate.AutoSize = True
        Me.lbSeparatoriDate.BackColor = System.Drawing.Color.Transparent
        Me.lbSeparatoriDate.Location = New System.Drawing.Point(391, 185)
        Me.lbSeparatoriDate.Name = "lbSeparatoriDate"
        Me.lbSeparatoriDate.NTSDbField = ""
        Me.lbSeparatoriDate.Size = New System.Drawing.Size(51, 13)
        Me.lbSeparatoriDate.TabIndex = 117
        Me.lbSeparatoriDate.Text = "Posizione"
        Me.lbSeparatoriDate.Tooltip = ""
        Me.lbSeparatoriDate.UseMnemonic = False
        '
        'lbDatconsA
        '
        Me.lbDatconsA.AutoSize = True
        Me.lbDatconsA.BackColor = System.Drawing.Color.Transparent
        Me.lbDatconsA.Location = New System.Drawing.Point(326, 185)
        Me.lbDatconsA.Name = "lbDatconsA"
        Me.lbDatconsA.NTSDbField = ""
        Me.lbDatconsA.Size = New System.Drawing.Size(14, 13)
        Me.lbDatconsA.TabIndex = 116
        Me.lbDatconsA.Text = "A"
        Me.lbDatconsA.Tooltip = ""
        Me.lbDatconsA.UseMnemonic = False
        '
        'lbDatconsDa
        '
        Me.lbDatconsDa.AutoSize = True
        Me.lbDatconsDa.BackColor = System.Drawing.Color.Transparent
        Me.lbDatconsDa.Location = New System.Drawing.Point(253, 185)
        Me.lbDatconsDa.Name = "lbDatconsDa"
        Me.lbDatconsDa.NTSDbField = ""
        Me.lbDatconsDa.Size = New System.Drawing.Size(20, 13)
        Me.lbDatconsDa.TabIndex = 115
        Me.lbDatconsDa.Text = "Da"
        Me.lbDatconsDa.Tooltip = ""
        Me.lbDatconsDa.UseMnemonic = False
        '
        'edDatconsA
        '
        Me.edDatconsA.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDatconsA.EditValue = "9999"
        Me.edDatconsA.Location = New System.Drawing.Point(346, 182)
        Me.edDatconsA.Name = "edDatconsA"
        Me.edDatconsA.NTSDbField = ""
        Me.edDatconsA.NTSFormat = "0"
        Me.edDatconsA.NTSForzaVisZoom = False
        Me.edDatconsA.NTSOldValue = "9999"
        Me.edDatconsA.Properties.Appearance.Options.UseTextOptions = True
        Me.edDatconsA.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edDatconsA.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDatconsA.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDatconsA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edDatconsA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDatconsA.Size = New System.Drawing.Size(38, 20)
        Me.edDatconsA.TabIndex = 114
        '
        'edDatconsDa
        '
        Me.edDatconsDa.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDatconsDa.EditValue = "1"
        Me.edDatconsDa.Location = New System.Drawing.Point(278, 182)
        Me.edDatconsDa.Name = "edDatconsDa"
        Me.edDatconsDa.NTSDbField = ""
        Me.edDatconsDa.NTSFormat = "0"
        Me.edDatconsDa.NTSForzaVisZoom = False
        Me.edDatconsDa.NTSOldValue = "1"
        Me.edDatconsDa.Properties.Appearance.Options.UseTextOptions = True
        Me.edDatconsDa.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edDatconsDa.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDatconsDa.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDatconsDa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edDatconsDa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDatconsDa.Size = New System.Drawing.Size(42, 20)
        Me.edDatconsDa.TabIndex = 113
        '
        'lbPosDatcons
        '
        Me.lbPosDatcons.AutoSize = True
        Me.lbPosDatcons.BackColor = System.Drawing.Color.Transparent
        Me.lbPosDatcons.Location = New System.Drawing.Point(155, 185)
        Me.lbPosDatcons.Name = "lbPosDatcons"
        Me.lbPosDatcons.NTSDbField = ""
        Me.lbPosDatcons.Size = New System.Drawing.Size(51, 13)
        Me.lbPosDatcons.TabIndex = 112
        Me.lbPosDatcons.Text = "Posizione"
        Me.lbPosDatcons.Tooltip = ""
        Me.lbPosDatcons.UseMnemonic = False
        '
        'edPosDatcons
        '
        Me.edPosDatcons.Cursor = System.Windows.Forms.Cursors.Default
        Me.edPosDatcons.EditValue = "1"
        Me.edPosDatcons.Enabled = False
        Me.edPosDatcons.Location = New System.Drawing.Point(210, 182)
        Me.edPosDatcons.Name = "edPosDatcons"
        Me.edPosDatcons.NTSDbField = ""
        Me.edPosDatcons.NTSFormat = "0"
        Me.edPosDatcons.NTSForzaVisZoom = False
        Me.edPosDatcons.NTSOldValue = "1"
        Me.edPosDatcons.Properties.Appearance.Options.UseTextOptions = True
        Me.edPosDatcons.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edPosDatcons.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edPosDatcons.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edPosDatcons.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edPosDatcons.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edPosDatcons.Size = New System.Drawing.Size(37, 20)
        Me.edPosDatcons.TabIndex = 111
        '
        'ckDatcons
        '
        Me.ckDatcons.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckDatcons.Location = New System.Drawing.Point(20, 183)
        Me.ckDatcons.Name = "ckDatcons"
        Me.ckDatcons.NTSCheckValue = "S"
        Me.ckDatcons.NTSUnCheckValue = "N"
        Me.ckDatcons.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckDatcons.Properties.Appearance.Options.UseBackColor = True
        Me.ckDatcons.Properties.Caption = "Data consegna"
        Me.ckDatcons.Size = New System.Drawing.Size(121, 19)
        Me.ckDatcons.TabIndex = 110
        '
        'lbDodici
        '
        Me.lbDodici.AutoSize = True
        Me.lbDodici.BackColor = System.Drawing.Color.Transparent
        Me.lbDodici.Location = New System.Drawing.Point(4, 185)
        Me.lbDodici.Name = "lbDodici"
        Me.lbDodici.NTSDbField = ""
        Me.lbDodici.Size = New System.Drawing.Size(17, 13)
        Me.lbDodici.TabIndex = 109
        Me.lbDodici.Text = "8."
        Me.lbDodici.Tooltip = ""
        Me.lbDodici.UseMnemonic = False
        '
        'lbDesintA
        '
        Me.lbDesintA.AutoSize = True
        Me.lbDesintA.BackColor = System.Drawing.Color.Transparent
        Me.lbDesintA.Location = New System.Drawing.Point(326, 85)
        Me.lbDesintA.Name = "lbDesintA"
        Me.lbDesintA.NTSDbField = ""
        Me.lbDesintA.Size = New System.Drawing.Size(14, 13)
        Me.lbDesintA.TabIndex = 108
        Me.lbDesintA.Text = "A"
        Me.lbDesintA.Tooltip = ""
        Me.lbDesintA.UseMnemonic = False
        '
        'lbDesintDa
        '
        Me.lbDesintDa.AutoSize = True
        Me.lbDesintDa.BackColor = System.Drawing.Color.Transparent
        Me.lbDesintDa.Location = New System.Drawing.Point(253, 85)
        Me.lbDesintDa.Name = "lbDesintDa"
        Me.lbDesintDa.NTSDbField = ""
        Me.lbDesintDa.Size = New System.Drawing.Size(20, 13)
        Me.lbDesintDa.TabIndex = 107
        Me.lbDesintDa.Text = "Da"
        Me.lbDesintDa.Tooltip = ""
        Me.lbDesintDa.UseMnemonic = False
        '
        'edDesintA
        '
        Me.edDesintA.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDesintA.EditValue = "9999"
        Me.edDesintA.Location = New System.Drawing.Point(346, 82)
        Me.edDesintA.Name = "edDesintA"
        Me.edDesintA.NTSDbField = ""
        Me.edDesintA.NTSFormat = "0"
        Me.edDesintA.NTSForzaVisZoom = False
        Me.edDesintA.NTSOldValue = "9999"
        Me.edDesintA.Properties.Appearance.Options.UseTextOptions = True
        Me.edDesintA.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edDesintA.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDesintA.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDesintA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edDesintA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDesintA.Size = New System.Drawing.Size(38, 20)
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
    End Sub
End Class
