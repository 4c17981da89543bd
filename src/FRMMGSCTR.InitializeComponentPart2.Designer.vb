Partial Class FRMMGSCTR
    Inherits SytaVan.FRM__CHIL

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    Private Sub InitializeComponentPart2()
        lbEt_commprov.Text = "Provincia"
        lbEt_commprov.Tooltip = ""
        lbEt_commprov.UseMnemonic = False
        edEt_commrs2.Cursor = System.Windows.Forms.Cursors.Default
        edEt_commrs2.Location = New System.Drawing.Point(115, 64)
        edEt_commrs2.Name = "edEt_commrs2"
        edEt_commrs2.NTSDbField = ""
        edEt_commrs2.NTSForzaVisZoom = False
        edEt_commrs2.NTSOldValue = ""
        edEt_commrs2.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        edEt_commrs2.Properties.AppearanceDisabled.Options.UseForeColor = True
        edEt_commrs2.Properties.AutoHeight = False
        edEt_commrs2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        edEt_commrs2.Properties.MaxLength = 65536
        edEt_commrs2.RightToLeft = System.Windows.Forms.RightToLeft.No
        edEt_commrs2.Size = New System.Drawing.Size(521, 20)
        edEt_commrs2.TabIndex = 505
        lbEt_commrs1.AutoSize = True
        lbEt_commrs1.BackColor = System.Drawing.Color.Transparent
        lbEt_commrs1.Location = New System.Drawing.Point(8, 41)
        lbEt_commrs1.Name = "lbEt_commrs1"
        lbEt_commrs1.NTSDbField = ""
        lbEt_commrs1.Size = New System.Drawing.Size(65, 13)
        lbEt_commrs1.TabIndex = 503
        lbEt_commrs1.Text = "Rag. sociale"
        lbEt_commrs1.Tooltip = ""
        lbEt_commrs1.UseMnemonic = False
        edEt_commrs1.Cursor = System.Windows.Forms.Cursors.Default
        edEt_commrs1.Location = New System.Drawing.Point(115, 38)
        edEt_commrs1.Name = "edEt_commrs1"
        edEt_commrs1.NTSDbField = ""
        edEt_commrs1.NTSForzaVisZoom = False
        edEt_commrs1.NTSOldValue = ""
        edEt_commrs1.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        edEt_commrs1.Properties.AppearanceDisabled.Options.UseForeColor = True
        edEt_commrs1.Properties.AutoHeight = False
        edEt_commrs1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        edEt_commrs1.Properties.MaxLength = 65536
        edEt_commrs1.RightToLeft = System.Windows.Forms.RightToLeft.No
        edEt_commrs1.Size = New System.Drawing.Size(521, 20)
        edEt_commrs1.TabIndex = 504
        lbEt_commdest.AutoSize = True
        lbEt_commdest.BackColor = System.Drawing.Color.Transparent
        lbEt_commdest.Location = New System.Drawing.Point(462, 15)
        lbEt_commdest.Name = "lbEt_commdest"
        lbEt_commdest.NTSDbField = ""
        lbEt_commdest.Size = New System.Drawing.Size(93, 13)
        lbEt_commdest.TabIndex = 40
        lbEt_commdest.Text = "Cod. destinazione"
        lbEt_commdest.Tooltip = ""
        lbEt_commdest.UseMnemonic = False
        edEt_commdest.Cursor = System.Windows.Forms.Cursors.Default
        edEt_commdest.Location = New System.Drawing.Point(569, 12)
        edEt_commdest.Name = "edEt_commdest"
        edEt_commdest.NTSDbField = ""
        edEt_commdest.NTSFormat = "0"
        edEt_commdest.NTSForzaVisZoom = False
        edEt_commdest.NTSOldValue = ""
        edEt_commdest.Properties.Appearance.Options.UseTextOptions = True
        edEt_commdest.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        edEt_commdest.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        edEt_commdest.Properties.AppearanceDisabled.Options.UseForeColor = True
        edEt_commdest.Properties.AutoHeight = False
        edEt_commdest.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        edEt_commdest.Properties.MaxLength = 65536
        edEt_commdest.RightToLeft = System.Windows.Forms.RightToLeft.No
        edEt_commdest.Size = New System.Drawing.Size(67, 20)
        edEt_commdest.TabIndex = 39
        lbEt_commcod.AutoSize = True
        lbEt_commcod.BackColor = System.Drawing.Color.Transparent
        lbEt_commcod.Location = New System.Drawing.Point(259, 15)
        lbEt_commcod.Name = "lbEt_commcod"
        lbEt_commcod.NTSDbField = ""
        lbEt_commcod.Size = New System.Drawing.Size(102, 13)
        lbEt_commcod.TabIndex = 37
        lbEt_commcod.Text = "Cod. soggetto com."
        lbEt_commcod.Tooltip = ""
        lbEt_commcod.UseMnemonic = False
        edEt_commcod.Cursor = System.Windows.Forms.Cursors.Default
        edEt_commcod.Location = New System.Drawing.Point(366, 12)
        edEt_commcod.Name = "edEt_commcod"
        edEt_commcod.NTSDbField = ""
        edEt_commcod.NTSFormat = "0"
        edEt_commcod.NTSForzaVisZoom = False
        edEt_commcod.NTSOldValue = ""
        edEt_commcod.Properties.Appearance.Options.UseTextOptions = True
        edEt_commcod.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        edEt_commcod.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        edEt_commcod.Properties.AppearanceDisabled.Options.UseForeColor = True
        edEt_commcod.Properties.AutoHeight = False
        edEt_commcod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        edEt_commcod.Properties.MaxLength = 65536
        edEt_commcod.RightToLeft = System.Windows.Forms.RightToLeft.No
        edEt_commcod.Size = New System.Drawing.Size(90, 20)
        edEt_commcod.TabIndex = 36
        lbEt_commtipo.AutoSize = True
        lbEt_commtipo.BackColor = System.Drawing.Color.Transparent
        lbEt_commtipo.Location = New System.Drawing.Point(8, 15)
        lbEt_commtipo.Name = "lbEt_commtipo"
        lbEt_commtipo.NTSDbField = ""
        lbEt_commtipo.Size = New System.Drawing.Size(68, 13)
        lbEt_commtipo.TabIndex = 32
        lbEt_commtipo.Text = "Committente"
        lbEt_commtipo.Tooltip = ""
        lbEt_commtipo.UseMnemonic = False
        cbEt_commtipo.Cursor = System.Windows.Forms.Cursors.Default
        cbEt_commtipo.DataSource = Nothing
        cbEt_commtipo.DisplayMember = ""
        cbEt_commtipo.EditValue = ""
        cbEt_commtipo.Location = New System.Drawing.Point(115, 12)
        cbEt_commtipo.Name = "cbEt_commtipo"
        cbEt_commtipo.NTSDbField = ""
        cbEt_commtipo.Properties.Appearance.BackColor = System.Drawing.Color.White
        cbEt_commtipo.Properties.Appearance.Options.UseBackColor = True
        cbEt_commtipo.Properties.AutoHeight = False
        cbEt_commtipo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cbEt_commtipo.Properties.DropDownRows = 30
        cbEt_commtipo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cbEt_commtipo.SelectedValue = ""
        cbEt_commtipo.Size = New System.Drawing.Size(140, 20)
        cbEt_commtipo.TabIndex = 31
        cbEt_commtipo.ValueMember = ""
        tsSctrPage2.AllowDrop = True
        tsSctrPage2.Controls.Add(Me.pnSctrPage2)
        tsSctrPage2.Enable = True
        tsSctrPage2.Name = "tsSctrPage2"
        tsSctrPage2.Size = New System.Drawing.Size(652, 299)
        tsSctrPage2.Text = "Caricatore"
        pnSctrPage2.AllowDrop = True
        pnSctrPage2.Appearance.BackColor = System.Drawing.Color.Transparent
        pnSctrPage2.Appearance.Options.UseBackColor = True
        pnSctrPage2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        pnSctrPage2.Controls.Add(Me.edEt_carimail)
        pnSctrPage2.Controls.Add(Me.edEt_caripi)
        pnSctrPage2.Controls.Add(Me.lbEt_carimail)
        pnSctrPage2.Controls.Add(Me.edEt_caritel)
        pnSctrPage2.Controls.Add(Me.lbEt_caripi)
        pnSctrPage2.Controls.Add(Me.edEt_caricf)
        pnSctrPage2.Controls.Add(Me.lbEt_caricf)
        pnSctrPage2.Controls.Add(Me.lbEt_caritel)
        pnSctrPage2.Controls.Add(Me.lbXx_caristat)
        pnSctrPage2.Controls.Add(Me.lbEt_caricitt)
        pnSctrPage2.Controls.Add(Me.edEt_caricitt)
        pnSctrPage2.Controls.Add(Me.edEt_cariind)
        pnSctrPage2.Controls.Add(Me.lbEt_caristat)
        pnSctrPage2.Controls.Add(Me.lbEt_caricap)
        pnSctrPage2.Controls.Add(Me.edEt_caristat)
        pnSctrPage2.Controls.Add(Me.lbEt_cariind)
        pnSctrPage2.Controls.Add(Me.edEt_caricap)
        pnSctrPage2.Controls.Add(Me.edEt_cariprov)
        pnSctrPage2.Controls.Add(Me.lbEt_cariprov)
        pnSctrPage2.Controls.Add(Me.edEt_carirs2)
        pnSctrPage2.Controls.Add(Me.lbEt_carirs1)
        pnSctrPage2.Controls.Add(Me.edEt_carirs1)
        pnSctrPage2.Controls.Add(Me.lbEt_caridest)
        pnSctrPage2.Controls.Add(Me.edEt_caridest)
        pnSctrPage2.Controls.Add(Me.lbEt_caricod)
        pnSctrPage2.Controls.Add(Me.edEt_caricod)
        pnSctrPage2.Controls.Add(Me.lbEt_caritipo)
        pnSctrPage2.Controls.Add(Me.cbEt_caritipo)
        pnSctrPage2.Cursor = System.Windows.Forms.Cursors.Default
        pnSctrPage2.Dock = System.Windows.Forms.DockStyle.Fill
        pnSctrPage2.Location = New System.Drawing.Point(0, 0)
        pnSctrPage2.Name = "pnSctrPage2"
        pnSctrPage2.NTSActiveTrasparency = True
        pnSctrPage2.Size = New System.Drawing.Size(652, 299)
        pnSctrPage2.TabIndex = 1
        pnSctrPage2.Text = "NtsPanel1"
        edEt_carimail.Cursor = System.Windows.Forms.Cursors.Default
        edEt_carimail.Location = New System.Drawing.Point(442, 194)
        edEt_carimail.Name = "edEt_carimail"
        edEt_carimail.NTSDbField = ""
        edEt_carimail.NTSForzaVisZoom = False
        edEt_carimail.NTSOldValue = ""
        edEt_carimail.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        edEt_carimail.Properties.AppearanceDisabled.Options.UseForeColor = True
        edEt_carimail.Properties.AutoHeight = False
        edEt_carimail.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        edEt_carimail.Properties.MaxLength = 65536
        edEt_carimail.RightToLeft = System.Windows.Forms.RightToLeft.No
        edEt_carimail.Size = New System.Drawing.Size(194, 20)
        edEt_carimail.TabIndex = 629
        edEt_caripi.Cursor = System.Windows.Forms.Cursors.Default
        edEt_caripi.Location = New System.Drawing.Point(442, 168)
        edEt_caripi.Name = "edEt_caripi"
        edEt_caripi.NTSDbField = ""
        edEt_caripi.NTSForzaVisZoom = False
        edEt_caripi.NTSOldValue = ""
        edEt_caripi.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        edEt_caripi.Properties.AppearanceDisabled.Options.UseForeColor = True
        edEt_caripi.Properties.AutoHeight = False
        edEt_caripi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        edEt_caripi.Properties.MaxLength = 65536
        edEt_caripi.RightToLeft = System.Windows.Forms.RightToLeft.No
        edEt_caripi.Size = New System.Drawing.Size(194, 20)
        edEt_caripi.TabIndex = 627
        lbEt_carimail.AutoSize = True
        lbEt_carimail.BackColor = System.Drawing.Color.Transparent
        lbEt_carimail.Location = New System.Drawing.Point(335, 197)
        lbEt_carimail.Name = "lbEt_carimail"
        lbEt_carimail.NTSDbField = ""
        lbEt_carimail.Size = New System.Drawing.Size(35, 13)
        lbEt_carimail.TabIndex = 625
        lbEt_carimail.Text = "E-mail"
        lbEt_carimail.Tooltip = ""
        lbEt_carimail.UseMnemonic = False
        edEt_caritel.Cursor = System.Windows.Forms.Cursors.Default
        edEt_caritel.Location = New System.Drawing.Point(115, 194)
        edEt_caritel.Name = "edEt_caritel"
        edEt_caritel.NTSDbField = ""
        edEt_caritel.NTSForzaVisZoom = False
        edEt_caritel.NTSOldValue = ""
        edEt_caritel.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        edEt_caritel.Properties.AppearanceDisabled.Options.UseForeColor = True
        edEt_caritel.Properties.AutoHeight = False
        edEt_caritel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        edEt_caritel.Properties.MaxLength = 65536
        edEt_caritel.RightToLeft = System.Windows.Forms.RightToLeft.No
        edEt_caritel.Size = New System.Drawing.Size(194, 20)
        edEt_caritel.TabIndex = 628
        lbEt_caripi.AutoSize = True
        lbEt_caripi.BackColor = System.Drawing.Color.Transparent
        lbEt_caripi.Location = New System.Drawing.Point(335, 171)
        lbEt_caripi.Name = "lbEt_caripi"
        lbEt_caripi.NTSDbField = ""
        lbEt_caripi.Size = New System.Drawing.Size(59, 13)
        lbEt_caripi.TabIndex = 623
        lbEt_caripi.Text = "Partita IVA"
        lbEt_caripi.Tooltip = ""
        lbEt_caripi.UseMnemonic = False
        edEt_caricf.Cursor = System.Windows.Forms.Cursors.Default
        edEt_caricf.Location = New System.Drawing.Point(115, 168)
        edEt_caricf.Name = "edEt_caricf"
        edEt_caricf.NTSDbField = ""
        edEt_caricf.NTSForzaVisZoom = False
        edEt_caricf.NTSOldValue = ""
        edEt_caricf.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        edEt_caricf.Properties.AppearanceDisabled.Options.UseForeColor = True
        edEt_caricf.Properties.AutoHeight = False
        edEt_caricf.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        edEt_caricf.Properties.MaxLength = 65536
        edEt_caricf.RightToLeft = System.Windows.Forms.RightToLeft.No
        edEt_caricf.Size = New System.Drawing.Size(194, 20)
        edEt_caricf.TabIndex = 626
        lbEt_caricf.AutoSize = True
        lbEt_caricf.BackColor = System.Drawing.Color.Transparent
        lbEt_caricf.Location = New System.Drawing.Point(8, 171)
        lbEt_caricf.Name = "lbEt_caricf"
        lbEt_caricf.NTSDbField = ""
        lbEt_caricf.Size = New System.Drawing.Size(63, 13)
        lbEt_caricf.TabIndex = 622
        lbEt_caricf.Text = "Cod. fiscale"
        lbEt_caricf.Tooltip = ""
        lbEt_caricf.UseMnemonic = False
        lbEt_caritel.AutoSize = True
        lbEt_caritel.BackColor = System.Drawing.Color.Transparent
        lbEt_caritel.Location = New System.Drawing.Point(8, 197)
        lbEt_caritel.Name = "lbEt_caritel"
        lbEt_caritel.NTSDbField = ""
        lbEt_caritel.Size = New System.Drawing.Size(49, 13)
        lbEt_caritel.TabIndex = 624
        lbEt_caritel.Text = "Telefono"
        lbEt_caritel.Tooltip = ""
        lbEt_caritel.UseMnemonic = False
        lbXx_caristat.BackColor = System.Drawing.Color.Transparent
        lbXx_caristat.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        lbXx_caristat.Location = New System.Drawing.Point(511, 142)
        lbXx_caristat.Name = "lbXx_caristat"
        lbXx_caristat.NTSDbField = ""
        lbXx_caristat.Size = New System.Drawing.Size(125, 20)
        lbXx_caristat.TabIndex = 621
        lbXx_caristat.Tooltip = ""
        lbXx_caristat.UseMnemonic = False
        lbEt_caricitt.AutoSize = True
        lbEt_caricitt.BackColor = System.Drawing.Color.Transparent
        lbEt_caricitt.Location = New System.Drawing.Point(8, 119)
        lbEt_caricitt.Name = "lbEt_caricitt"
        lbEt_caricitt.NTSDbField = ""
        lbEt_caricitt.Size = New System.Drawing.Size(67, 13)
        lbEt_caricitt.TabIndex = 613
        lbEt_caricitt.Text = "Citta/località"
        lbEt_caricitt.Tooltip = ""
        lbEt_caricitt.UseMnemonic = False
        edEt_caricitt.Cursor = System.Windows.Forms.Cursors.Default
        edEt_caricitt.Location = New System.Drawing.Point(115, 116)
        edEt_caricitt.Name = "edEt_caricitt"
        edEt_caricitt.NTSDbField = ""
        edEt_caricitt.NTSForzaVisZoom = False
        edEt_caricitt.NTSOldValue = ""
        edEt_caricitt.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        edEt_caricitt.Properties.AppearanceDisabled.Options.UseForeColor = True
        edEt_caricitt.Properties.AutoHeight = False
        edEt_caricitt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        edEt_caricitt.Properties.MaxLength = 65536
        edEt_caricitt.RightToLeft = System.Windows.Forms.RightToLeft.No
        edEt_caricitt.Size = New System.Drawing.Size(521, 20)
        edEt_caricitt.TabIndex = 618
        edEt_cariind.Cursor = System.Windows.Forms.Cursors.Default
        edEt_cariind.Location = New System.Drawing.Point(115, 90)
        edEt_cariind.Name = "edEt_cariind"
        edEt_cariind.NTSDbField = ""
        edEt_cariind.NTSForzaVisZoom = False
        edEt_cariind.NTSOldValue = ""
        edEt_cariind.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        edEt_cariind.Properties.AppearanceDisabled.Options.UseForeColor = True
        edEt_cariind.Properties.AutoHeight = False
        edEt_cariind.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        edEt_cariind.Properties.MaxLength = 65536
        edEt_cariind.RightToLeft = System.Windows.Forms.RightToLeft.No
        edEt_cariind.Size = New System.Drawing.Size(521, 20)
        edEt_cariind.TabIndex = 616
        lbEt_caristat.AutoSize = True
        lbEt_caristat.BackColor = System.Drawing.Color.Transparent
        lbEt_caristat.Location = New System.Drawing.Point(335, 143)
        lbEt_caristat.Name = "lbEt_caristat"
        lbEt_caristat.NTSDbField = ""
        lbEt_caristat.Size = New System.Drawing.Size(58, 13)
        lbEt_caristat.TabIndex = 615
        lbEt_caristat.Text = "Cod. stato"
        lbEt_caristat.Tooltip = ""
        lbEt_caristat.UseMnemonic = False
        lbEt_caricap.AutoSize = True
        lbEt_caricap.BackColor = System.Drawing.Color.Transparent
        lbEt_caricap.Location = New System.Drawing.Point(8, 145)
        lbEt_caricap.Name = "lbEt_caricap"
        lbEt_caricap.NTSDbField = ""
        lbEt_caricap.Size = New System.Drawing.Size(26, 13)
        lbEt_caricap.TabIndex = 612
        lbEt_caricap.Text = "Cap"
        lbEt_caricap.Tooltip = ""
        lbEt_caricap.UseMnemonic = False
        edEt_caristat.Cursor = System.Windows.Forms.Cursors.Default
        edEt_caristat.Location = New System.Drawing.Point(442, 142)
        edEt_caristat.Name = "edEt_caristat"
        edEt_caristat.NTSDbField = ""
        edEt_caristat.NTSForzaVisZoom = False
        edEt_caristat.NTSOldValue = ""
        edEt_caristat.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        edEt_caristat.Properties.AppearanceDisabled.Options.UseForeColor = True
        edEt_caristat.Properties.AutoHeight = False
        edEt_caristat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        edEt_caristat.Properties.MaxLength = 65536
        edEt_caristat.RightToLeft = System.Windows.Forms.RightToLeft.No
        edEt_caristat.Size = New System.Drawing.Size(63, 20)
        edEt_caristat.TabIndex = 620
        lbEt_cariind.AutoSize = True
        lbEt_cariind.BackColor = System.Drawing.Color.Transparent
        lbEt_cariind.Location = New System.Drawing.Point(8, 93)
        lbEt_cariind.Name = "lbEt_cariind"
        lbEt_cariind.NTSDbField = ""
        lbEt_cariind.Size = New System.Drawing.Size(47, 13)
        lbEt_cariind.TabIndex = 611
        lbEt_cariind.Text = "Indirizzo"
        lbEt_cariind.Tooltip = ""
        lbEt_cariind.UseMnemonic = False
        edEt_caricap.Cursor = System.Windows.Forms.Cursors.Default
        edEt_caricap.Location = New System.Drawing.Point(115, 142)
        edEt_caricap.Name = "edEt_caricap"
        edEt_caricap.NTSDbField = ""
        edEt_caricap.NTSForzaVisZoom = False
        edEt_caricap.NTSOldValue = ""
        edEt_caricap.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        edEt_caricap.Properties.AppearanceDisabled.Options.UseForeColor = True
        edEt_caricap.Properties.AutoHeight = False
        edEt_caricap.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        edEt_caricap.Properties.MaxLength = 65536
        edEt_caricap.RightToLeft = System.Windows.Forms.RightToLeft.No
        edEt_caricap.Size = New System.Drawing.Size(63, 20)
        edEt_caricap.TabIndex = 617
        edEt_cariprov.Cursor = System.Windows.Forms.Cursors.Default
        edEt_cariprov.Location = New System.Drawing.Point(263, 142)
        edEt_cariprov.Name = "edEt_cariprov"
        edEt_cariprov.NTSDbField = ""
        edEt_cariprov.NTSForzaVisZoom = False
        edEt_cariprov.NTSOldValue = ""
        edEt_cariprov.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        edEt_cariprov.Properties.AppearanceDisabled.Options.UseForeColor = True
        edEt_cariprov.Properties.AutoHeight = False
        edEt_cariprov.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        edEt_cariprov.Properties.MaxLength = 65536
        edEt_cariprov.RightToLeft = System.Windows.Forms.RightToLeft.No
        edEt_cariprov.Size = New System.Drawing.Size(45, 20)
        edEt_cariprov.TabIndex = 619
        lbEt_cariprov.AutoSize = True
        lbEt_cariprov.BackColor = System.Drawing.Color.Transparent
        lbEt_cariprov.Location = New System.Drawing.Point(184, 145)
        lbEt_cariprov.Name = "lbEt_cariprov"
        lbEt_cariprov.NTSDbField = ""
        lbEt_cariprov.Size = New System.Drawing.Size(50, 13)
        lbEt_cariprov.TabIndex = 614
        lbEt_cariprov.Text = "Provincia"
        lbEt_cariprov.Tooltip = ""
        lbEt_cariprov.UseMnemonic = False
        edEt_carirs2.Cursor = System.Windows.Forms.Cursors.Default
        edEt_carirs2.Location = New System.Drawing.Point(115, 64)
        edEt_carirs2.Name = "edEt_carirs2"
        edEt_carirs2.NTSDbField = ""
        edEt_carirs2.NTSForzaVisZoom = False
        edEt_carirs2.NTSOldValue = ""
        edEt_carirs2.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        edEt_carirs2.Properties.AppearanceDisabled.Options.UseForeColor = True
        edEt_carirs2.Properties.AutoHeight = False
        edEt_carirs2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        edEt_carirs2.Properties.MaxLength = 65536
        edEt_carirs2.RightToLeft = System.Windows.Forms.RightToLeft.No
        edEt_carirs2.Size = New System.Drawing.Size(521, 20)
        edEt_carirs2.TabIndex = 610
        lbEt_carirs1.AutoSize = True
        lbEt_carirs1.BackColor = System.Drawing.Color.Transparent
        lbEt_carirs1.Location = New System.Drawing.Point(8, 41)
        lbEt_carirs1.Name = "lbEt_carirs1"
        lbEt_carirs1.NTSDbField = ""
        lbEt_carirs1.Size = New System.Drawing.Size(65, 13)
        lbEt_carirs1.TabIndex = 608
        lbEt_carirs1.Text = "Rag. sociale"
        lbEt_carirs1.Tooltip = ""
        lbEt_carirs1.UseMnemonic = False
        edEt_carirs1.Cursor = System.Windows.Forms.Cursors.Default
        edEt_carirs1.Location = New System.Drawing.Point(115, 38)
        edEt_carirs1.Name = "edEt_carirs1"
        edEt_carirs1.NTSDbField = ""
        edEt_carirs1.NTSForzaVisZoom = False
        edEt_carirs1.NTSOldValue = ""
        edEt_carirs1.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        edEt_carirs1.Properties.AppearanceDisabled.Options.UseForeColor = True
        edEt_carirs1.Properties.AutoHeight = False
        edEt_carirs1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        edEt_carirs1.Properties.MaxLength = 65536
        edEt_carirs1.RightToLeft = System.Windows.Forms.RightToLeft.No
        edEt_carirs1.Size = New System.Drawing.Size(521, 20)
        edEt_carirs1.TabIndex = 609
        lbEt_caridest.AutoSize = True
        lbEt_caridest.BackColor = System.Drawing.Color.Transparent
        lbEt_caridest.Location = New System.Drawing.Point(462, 15)
        lbEt_caridest.Name = "lbEt_caridest"
        lbEt_caridest.NTSDbField = ""
        lbEt_caridest.Size = New System.Drawing.Size(93, 13)
        lbEt_caridest.TabIndex = 607
        lbEt_caridest.Text = "Cod. destinazione"
        lbEt_caridest.Tooltip = ""
        lbEt_caridest.UseMnemonic = False
        edEt_caridest.Cursor = System.Windows.Forms.Cursors.Default
        edEt_caridest.Location = New System.Drawing.Point(569, 12)
        edEt_caridest.Name = "edEt_caridest"
        edEt_caridest.NTSDbField = ""
        edEt_caridest.NTSFormat = "0"
        edEt_caridest.NTSForzaVisZoom = False
        edEt_caridest.NTSOldValue = ""
        edEt_caridest.Properties.Appearance.Options.UseTextOptions = True
        edEt_caridest.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        edEt_caridest.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        edEt_caridest.Properties.AppearanceDisabled.Options.UseForeColor = True
        edEt_caridest.Properties.AutoHeight = False
        edEt_caridest.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        edEt_caridest.Properties.MaxLength = 65536
        edEt_caridest.RightToLeft = System.Windows.Forms.RightToLeft.No
        edEt_caridest.Size = New System.Drawing.Size(67, 20)
        edEt_caridest.TabIndex = 606
        lbEt_caricod.AutoSize = True
        lbEt_caricod.BackColor = System.Drawing.Color.Transparent
        lbEt_caricod.Location = New System.Drawing.Point(259, 15)
        lbEt_caricod.Name = "lbEt_caricod"
        lbEt_caricod.NTSDbField = ""
        lbEt_caricod.Size = New System.Drawing.Size(98, 13)
        lbEt_caricod.TabIndex = 604
        lbEt_caricod.Text = "Cod. soggetto car."
        lbEt_caricod.Tooltip = ""
        lbEt_caricod.UseMnemonic = False
        edEt_caricod.Cursor = System.Windows.Forms.Cursors.Default
        edEt_caricod.Location = New System.Drawing.Point(366, 12)
        edEt_caricod.Name = "edEt_caricod"
        edEt_caricod.NTSDbField = ""
        edEt_caricod.NTSFormat = "0"
        edEt_caricod.NTSForzaVisZoom = False
        edEt_caricod.NTSOldValue = ""
        edEt_caricod.Properties.Appearance.Options.UseTextOptions = True
        edEt_caricod.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        edEt_caricod.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        edEt_caricod.Properties.AppearanceDisabled.Options.UseForeColor = True
        edEt_caricod.Properties.AutoHeight = False
        edEt_caricod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        edEt_caricod.Properties.MaxLength = 65536
        edEt_caricod.RightToLeft = System.Windows.Forms.RightToLeft.No
        edEt_caricod.Size = New System.Drawing.Size(90, 20)
        edEt_caricod.TabIndex = 603
        lbEt_caritipo.AutoSize = True
        lbEt_caritipo.BackColor = System.Drawing.Color.Transparent
        lbEt_caritipo.Location = New System.Drawing.Point(8, 15)
        lbEt_caritipo.Name = "lbEt_caritipo"
        lbEt_caritipo.NTSDbField = ""
        lbEt_caritipo.Size = New System.Drawing.Size(57, 13)
        lbEt_caritipo.TabIndex = 601
        lbEt_caritipo.Text = "Caricatore"
        lbEt_caritipo.Tooltip = ""
        lbEt_caritipo.UseMnemonic = False
        cbEt_caritipo.Cursor = System.Windows.Forms.Cursors.Default
        cbEt_caritipo.DataSource = Nothing
        cbEt_caritipo.DisplayMember = ""
        cbEt_caritipo.EditValue = ""
        cbEt_caritipo.Location = New System.Drawing.Point(115, 12)
        cbEt_caritipo.Name = "cbEt_caritipo"
        cbEt_caritipo.NTSDbField = ""
        cbEt_caritipo.Properties.Appearance.BackColor = System.Drawing.Color.White
        cbEt_caritipo.Properties.Appearance.Options.UseBackColor = True
        cbEt_caritipo.Properties.AutoHeight = False
        cbEt_caritipo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cbEt_caritipo.Properties.DropDownRows = 30
        cbEt_caritipo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cbEt_caritipo.SelectedValue = ""
        cbEt_caritipo.Size = New System.Drawing.Size(140, 20)
        cbEt_caritipo.TabIndex = 600
        cbEt_caritipo.ValueMember = ""
        tsSctrPage3.AllowDrop = True
        tsSctrPage3.Controls.Add(Me.pnSctrPage3)
        tsSctrPage3.Enable = True
        tsSctrPage3.Name = "tsSctrPage3"
        tsSctrPage3.Size = New System.Drawing.Size(652, 299)
        tsSctrPage3.Text = "Proprietario"
        pnSctrPage3.AllowDrop = True
        pnSctrPage3.Appearance.BackColor = System.Drawing.Color.Transparent
        pnSctrPage3.Appearance.Options.UseBackColor = True
        pnSctrPage3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        pnSctrPage3.Controls.Add(Me.lbEt_evendich)
        pnSctrPage3.Controls.Add(Me.edEt_evendich)
        pnSctrPage3.Controls.Add(Me.edEt_propmail)
        pnSctrPage3.Controls.Add(Me.edEt_proppi)
        pnSctrPage3.Controls.Add(Me.lbEt_propmail)
        pnSctrPage3.Controls.Add(Me.edEt_proptel)
        pnSctrPage3.Controls.Add(Me.lbEt_proppi)
        pnSctrPage3.Controls.Add(Me.edEt_propcf)
        pnSctrPage3.Controls.Add(Me.lbEt_propcf)
        pnSctrPage3.Controls.Add(Me.lbEt_proptel)
        pnSctrPage3.Controls.Add(Me.lbXx_propstat)
        pnSctrPage3.Controls.Add(Me.lbEt_propcitt)
        pnSctrPage3.Controls.Add(Me.edEt_propcitt)
        pnSctrPage3.Controls.Add(Me.edEt_propind)
        pnSctrPage3.Controls.Add(Me.lbEt_propstat)
        pnSctrPage3.Controls.Add(Me.lbEt_propcap)
    End Sub

End Class
