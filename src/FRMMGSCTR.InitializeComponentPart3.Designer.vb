Partial Class FRMMGSCTR
    Inherits SytaVan.FRM__CHIL

    Private Sub InitializeComponentPart3()
        '
        'pnSctrPage3
        '
        Me.pnSctrPage3.Controls.Add(Me.edEt_propstat)
        Me.pnSctrPage3.Controls.Add(Me.lbEt_propind)
        Me.pnSctrPage3.Controls.Add(Me.edEt_propcap)
        Me.pnSctrPage3.Controls.Add(Me.edEt_propprov)
        Me.pnSctrPage3.Controls.Add(Me.lbEt_propprov)
        Me.pnSctrPage3.Controls.Add(Me.edEt_proprs2)
        Me.pnSctrPage3.Controls.Add(Me.lbEt_proprs1)
        Me.pnSctrPage3.Controls.Add(Me.edEt_proprs1)
        Me.pnSctrPage3.Controls.Add(Me.lbEt_propdest)
        Me.pnSctrPage3.Controls.Add(Me.edEt_propdest)
        Me.pnSctrPage3.Controls.Add(Me.lbEt_propcod)
        Me.pnSctrPage3.Controls.Add(Me.edEt_propcod)
        Me.pnSctrPage3.Controls.Add(Me.lbEt_proptipo)
        Me.pnSctrPage3.Controls.Add(Me.cbEt_proptipo)
        Me.pnSctrPage3.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnSctrPage3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnSctrPage3.Location = New System.Drawing.Point(0, 0)
        Me.pnSctrPage3.Name = "pnSctrPage3"
        Me.pnSctrPage3.NTSActiveTrasparency = True
        Me.pnSctrPage3.Size = New System.Drawing.Size(652, 299)
        Me.pnSctrPage3.TabIndex = 1
        Me.pnSctrPage3.Text = "NtsPanel2"
        '
        'lbEt_evendich
        '
        Me.lbEt_evendich.AutoSize = True
        Me.lbEt_evendich.BackColor = System.Drawing.Color.Transparent
        Me.lbEt_evendich.Location = New System.Drawing.Point(8, 222)
        Me.lbEt_evendich.Name = "lbEt_evendich"
        Me.lbEt_evendich.NTSDbField = ""
        Me.lbEt_evendich.Size = New System.Drawing.Size(77, 13)
        Me.lbEt_evendich.TabIndex = 661
        Me.lbEt_evendich.Text = "Eventuali dich."
        Me.lbEt_evendich.Tooltip = ""
        Me.lbEt_evendich.UseMnemonic = False
        '
        'edEt_evendich
        '
        Me.edEt_evendich.Cursor = System.Windows.Forms.Cursors.Default
        Me.edEt_evendich.Location = New System.Drawing.Point(115, 220)
        Me.edEt_evendich.Name = "edEt_evendich"
        Me.edEt_evendich.NTSDbField = ""
        Me.edEt_evendich.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edEt_evendich.Size = New System.Drawing.Size(521, 58)
        Me.edEt_evendich.TabIndex = 660
        '
        'edEt_propmail
        '
        Me.edEt_propmail.Cursor = System.Windows.Forms.Cursors.Default
        Me.edEt_propmail.Location = New System.Drawing.Point(442, 194)
        Me.edEt_propmail.Name = "edEt_propmail"
        Me.edEt_propmail.NTSDbField = ""
        Me.edEt_propmail.NTSForzaVisZoom = False
        Me.edEt_propmail.NTSOldValue = ""
        Me.edEt_propmail.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edEt_propmail.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edEt_propmail.Properties.AutoHeight = False
        Me.edEt_propmail.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edEt_propmail.Properties.MaxLength = 65536
        Me.edEt_propmail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edEt_propmail.Size = New System.Drawing.Size(194, 20)
        Me.edEt_propmail.TabIndex = 659
        '
        'edEt_proppi
        '
        Me.edEt_proppi.Cursor = System.Windows.Forms.Cursors.Default
        Me.edEt_proppi.Location = New System.Drawing.Point(442, 168)
        Me.edEt_proppi.Name = "edEt_proppi"
        Me.edEt_proppi.NTSDbField = ""
        Me.edEt_proppi.NTSForzaVisZoom = False
        Me.edEt_proppi.NTSOldValue = ""
        Me.edEt_proppi.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edEt_proppi.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edEt_proppi.Properties.AutoHeight = False
        Me.edEt_proppi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edEt_proppi.Properties.MaxLength = 65536
        Me.edEt_proppi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edEt_proppi.Size = New System.Drawing.Size(194, 20)
        Me.edEt_proppi.TabIndex = 657
        '
        'lbEt_propmail
        '
        Me.lbEt_propmail.AutoSize = True
        Me.lbEt_propmail.BackColor = System.Drawing.Color.Transparent
        Me.lbEt_propmail.Location = New System.Drawing.Point(335, 197)
        Me.lbEt_propmail.Name = "lbEt_propmail"
        Me.lbEt_propmail.NTSDbField = ""
        Me.lbEt_propmail.Size = New System.Drawing.Size(35, 13)
        Me.lbEt_propmail.TabIndex = 655
        Me.lbEt_propmail.Text = "E-mail"
        Me.lbEt_propmail.Tooltip = ""
        Me.lbEt_propmail.UseMnemonic = False
        '
        'edEt_proptel
        '
        Me.edEt_proptel.Cursor = System.Windows.Forms.Cursors.Default
        Me.edEt_proptel.Location = New System.Drawing.Point(115, 194)
        Me.edEt_proptel.Name = "edEt_proptel"
        Me.edEt_proptel.NTSDbField = ""
        Me.edEt_proptel.NTSForzaVisZoom = False
        Me.edEt_proptel.NTSOldValue = ""
        Me.edEt_proptel.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edEt_proptel.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edEt_proptel.Properties.AutoHeight = False
        Me.edEt_proptel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edEt_proptel.Properties.MaxLength = 65536
        Me.edEt_proptel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edEt_proptel.Size = New System.Drawing.Size(194, 20)
        Me.edEt_proptel.TabIndex = 658
        '
        'lbEt_proppi
        '
        Me.lbEt_proppi.AutoSize = True
        Me.lbEt_proppi.BackColor = System.Drawing.Color.Transparent
        Me.lbEt_proppi.Location = New System.Drawing.Point(335, 171)
        Me.lbEt_proppi.Name = "lbEt_proppi"
        Me.lbEt_proppi.NTSDbField = ""
        Me.lbEt_proppi.Size = New System.Drawing.Size(59, 13)
        Me.lbEt_proppi.TabIndex = 653
        Me.lbEt_proppi.Text = "Partita IVA"
        Me.lbEt_proppi.Tooltip = ""
        Me.lbEt_proppi.UseMnemonic = False
        '
        'edEt_propcf
        '
        Me.edEt_propcf.Cursor = System.Windows.Forms.Cursors.Default
        Me.edEt_propcf.Location = New System.Drawing.Point(115, 168)
        Me.edEt_propcf.Name = "edEt_propcf"
        Me.edEt_propcf.NTSDbField = ""
        Me.edEt_propcf.NTSForzaVisZoom = False
        Me.edEt_propcf.NTSOldValue = ""
        Me.edEt_propcf.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edEt_propcf.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edEt_propcf.Properties.AutoHeight = False
        Me.edEt_propcf.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edEt_propcf.Properties.MaxLength = 65536
        Me.edEt_propcf.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edEt_propcf.Size = New System.Drawing.Size(194, 20)
        Me.edEt_propcf.TabIndex = 656
        '
        'lbEt_propcf
        '
        Me.lbEt_propcf.AutoSize = True
        Me.lbEt_propcf.BackColor = System.Drawing.Color.Transparent
        Me.lbEt_propcf.Location = New System.Drawing.Point(8, 171)
        Me.lbEt_propcf.Name = "lbEt_propcf"
        Me.lbEt_propcf.NTSDbField = ""
        Me.lbEt_propcf.Size = New System.Drawing.Size(63, 13)
        Me.lbEt_propcf.TabIndex = 652
        Me.lbEt_propcf.Text = "Cod. fiscale"
        Me.lbEt_propcf.Tooltip = ""
        Me.lbEt_propcf.UseMnemonic = False
        '
        'lbEt_proptel
        '
        Me.lbEt_proptel.AutoSize = True
        Me.lbEt_proptel.BackColor = System.Drawing.Color.Transparent
        Me.lbEt_proptel.Location = New System.Drawing.Point(8, 197)
        Me.lbEt_proptel.Name = "lbEt_proptel"
        Me.lbEt_proptel.NTSDbField = ""
        Me.lbEt_proptel.Size = New System.Drawing.Size(49, 13)
        Me.lbEt_proptel.TabIndex = 654
        Me.lbEt_proptel.Text = "Telefono"
        Me.lbEt_proptel.Tooltip = ""
        Me.lbEt_proptel.UseMnemonic = False
        '
        'lbXx_propstat
        '
        Me.lbXx_propstat.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_propstat.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbXx_propstat.Location = New System.Drawing.Point(511, 142)
        Me.lbXx_propstat.Name = "lbXx_propstat"
        Me.lbXx_propstat.NTSDbField = ""
        Me.lbXx_propstat.Size = New System.Drawing.Size(125, 20)
        Me.lbXx_propstat.TabIndex = 651
        Me.lbXx_propstat.Tooltip = ""
        Me.lbXx_propstat.UseMnemonic = False
        '
        'lbEt_propcitt
        '
        Me.lbEt_propcitt.AutoSize = True
        Me.lbEt_propcitt.BackColor = System.Drawing.Color.Transparent
        Me.lbEt_propcitt.Location = New System.Drawing.Point(8, 119)
        Me.lbEt_propcitt.Name = "lbEt_propcitt"
        Me.lbEt_propcitt.NTSDbField = ""
        Me.lbEt_propcitt.Size = New System.Drawing.Size(67, 13)
        Me.lbEt_propcitt.TabIndex = 643
        Me.lbEt_propcitt.Text = "Citta/località"
        Me.lbEt_propcitt.Tooltip = ""
        Me.lbEt_propcitt.UseMnemonic = False
        '
        'edEt_propcitt
        '
        Me.edEt_propcitt.Cursor = System.Windows.Forms.Cursors.Default
        Me.edEt_propcitt.Location = New System.Drawing.Point(115, 116)
        Me.edEt_propcitt.Name = "edEt_propcitt"
        Me.edEt_propcitt.NTSDbField = ""
        Me.edEt_propcitt.NTSForzaVisZoom = False
        Me.edEt_propcitt.NTSOldValue = ""
        Me.edEt_propcitt.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edEt_propcitt.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edEt_propcitt.Properties.AutoHeight = False
        Me.edEt_propcitt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edEt_propcitt.Properties.MaxLength = 65536
        Me.edEt_propcitt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edEt_propcitt.Size = New System.Drawing.Size(521, 20)
        Me.edEt_propcitt.TabIndex = 648
        '
        'edEt_propind
        '
        Me.edEt_propind.Cursor = System.Windows.Forms.Cursors.Default
        Me.edEt_propind.Location = New System.Drawing.Point(115, 90)
        Me.edEt_propind.Name = "edEt_propind"
        Me.edEt_propind.NTSDbField = ""
        Me.edEt_propind.NTSForzaVisZoom = False
        Me.edEt_propind.NTSOldValue = ""
        Me.edEt_propind.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edEt_propind.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edEt_propind.Properties.AutoHeight = False
        Me.edEt_propind.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edEt_propind.Properties.MaxLength = 65536
        Me.edEt_propind.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edEt_propind.Size = New System.Drawing.Size(521, 20)
        Me.edEt_propind.TabIndex = 646
        '
        'lbEt_propstat
        '
        Me.lbEt_propstat.AutoSize = True
        Me.lbEt_propstat.BackColor = System.Drawing.Color.Transparent
        Me.lbEt_propstat.Location = New System.Drawing.Point(335, 143)
        Me.lbEt_propstat.Name = "lbEt_propstat"
        Me.lbEt_propstat.NTSDbField = ""
        Me.lbEt_propstat.Size = New System.Drawing.Size(58, 13)
        Me.lbEt_propstat.TabIndex = 645
        Me.lbEt_propstat.Text = "Cod. stato"
        Me.lbEt_propstat.Tooltip = ""
        Me.lbEt_propstat.UseMnemonic = False
        '
        'lbEt_propcap
        '
        Me.lbEt_propcap.AutoSize = True
        Me.lbEt_propcap.BackColor = System.Drawing.Color.Transparent
        Me.lbEt_propcap.Location = New System.Drawing.Point(8, 145)
        Me.lbEt_propcap.Name = "lbEt_propcap"
        Me.lbEt_propcap.NTSDbField = ""
        Me.lbEt_propcap.Size = New System.Drawing.Size(26, 13)
        Me.lbEt_propcap.TabIndex = 642
        Me.lbEt_propcap.Text = "Cap"
        Me.lbEt_propcap.Tooltip = ""
        Me.lbEt_propcap.UseMnemonic = False
        '
        'edEt_propstat
        '
        Me.edEt_propstat.Cursor = System.Windows.Forms.Cursors.Default
        Me.edEt_propstat.Location = New System.Drawing.Point(442, 142)
        Me.edEt_propstat.Name = "edEt_propstat"
        Me.edEt_propstat.NTSDbField = ""
        Me.edEt_propstat.NTSForzaVisZoom = False
        Me.edEt_propstat.NTSOldValue = ""
        Me.edEt_propstat.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edEt_propstat.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edEt_propstat.Properties.AutoHeight = False
        Me.edEt_propstat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edEt_propstat.Properties.MaxLength = 65536
        Me.edEt_propstat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edEt_propstat.Size = New System.Drawing.Size(63, 20)
        Me.edEt_propstat.TabIndex = 650
        '
        'lbEt_propind
        '
        Me.lbEt_propind.AutoSize = True
        Me.lbEt_propind.BackColor = System.Drawing.Color.Transparent
        Me.lbEt_propind.Location = New System.Drawing.Point(8, 93)
        Me.lbEt_propind.Name = "lbEt_propind"
        Me.lbEt_propind.NTSDbField = ""
        Me.lbEt_propind.Size = New System.Drawing.Size(47, 13)
        Me.lbEt_propind.TabIndex = 641
        Me.lbEt_propind.Text = "Indirizzo"
        Me.lbEt_propind.Tooltip = ""
        Me.lbEt_propind.UseMnemonic = False
        '
        'edEt_propcap
        '
        Me.edEt_propcap.Cursor = System.Windows.Forms.Cursors.Default
        Me.edEt_propcap.Location = New System.Drawing.Point(115, 142)
        Me.edEt_propcap.Name = "edEt_propcap"
        Me.edEt_propcap.NTSDbField = ""
        Me.edEt_propcap.NTSForzaVisZoom = False
        Me.edEt_propcap.NTSOldValue = ""
        Me.edEt_propcap.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edEt_propcap.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edEt_propcap.Properties.AutoHeight = False
        Me.edEt_propcap.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edEt_propcap.Properties.MaxLength = 65536
        Me.edEt_propcap.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edEt_propcap.Size = New System.Drawing.Size(63, 20)
        Me.edEt_propcap.TabIndex = 647
        '
        'edEt_propprov
        '
        Me.edEt_propprov.Cursor = System.Windows.Forms.Cursors.Default
        Me.edEt_propprov.Location = New System.Drawing.Point(263, 142)
        Me.edEt_propprov.Name = "edEt_propprov"
        Me.edEt_propprov.NTSDbField = ""
        Me.edEt_propprov.NTSForzaVisZoom = False
        Me.edEt_propprov.NTSOldValue = ""
        Me.edEt_propprov.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edEt_propprov.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edEt_propprov.Properties.AutoHeight = False
        Me.edEt_propprov.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edEt_propprov.Properties.MaxLength = 65536
        Me.edEt_propprov.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edEt_propprov.Size = New System.Drawing.Size(45, 20)
        Me.edEt_propprov.TabIndex = 649
        '
        'lbEt_propprov
        '
        Me.lbEt_propprov.AutoSize = True
        Me.lbEt_propprov.BackColor = System.Drawing.Color.Transparent
        Me.lbEt_propprov.Location = New System.Drawing.Point(184, 145)
        Me.lbEt_propprov.Name = "lbEt_propprov"
        Me.lbEt_propprov.NTSDbField = ""
        Me.lbEt_propprov.Size = New System.Drawing.Size(50, 13)
        Me.lbEt_propprov.TabIndex = 644
        Me.lbEt_propprov.Text = "Provincia"
        Me.lbEt_propprov.Tooltip = ""
        Me.lbEt_propprov.UseMnemonic = False
        '
        'edEt_proprs2
        '
        Me.edEt_proprs2.Cursor = System.Windows.Forms.Cursors.Default
        Me.edEt_proprs2.Location = New System.Drawing.Point(115, 64)
        Me.edEt_proprs2.Name = "edEt_proprs2"
        Me.edEt_proprs2.NTSDbField = ""
        Me.edEt_proprs2.NTSForzaVisZoom = False
        Me.edEt_proprs2.NTSOldValue = ""
        Me.edEt_proprs2.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edEt_proprs2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edEt_proprs2.Properties.AutoHeight = False
        Me.edEt_proprs2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edEt_proprs2.Properties.MaxLength = 65536
        Me.edEt_proprs2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edEt_proprs2.Size = New System.Drawing.Size(521, 20)
        Me.edEt_proprs2.TabIndex = 640
        '
        'lbEt_proprs1
        '
        Me.lbEt_proprs1.AutoSize = True
        Me.lbEt_proprs1.BackColor = System.Drawing.Color.Transparent
        Me.lbEt_proprs1.Location = New System.Drawing.Point(8, 41)
        Me.lbEt_proprs1.Name = "lbEt_proprs1"
        Me.lbEt_proprs1.NTSDbField = ""
        Me.lbEt_proprs1.Size = New System.Drawing.Size(65, 13)
        Me.lbEt_proprs1.TabIndex = 638
        Me.lbEt_proprs1.Text = "Rag. sociale"
        Me.lbEt_proprs1.Tooltip = ""
        Me.lbEt_proprs1.UseMnemonic = False
        '
        'edEt_proprs1
        '
        Me.edEt_proprs1.Cursor = System.Windows.Forms.Cursors.Default
        Me.edEt_proprs1.Location = New System.Drawing.Point(115, 38)
        Me.edEt_proprs1.Name = "edEt_proprs1"
        Me.edEt_proprs1.NTSDbField = ""
        Me.edEt_proprs1.NTSForzaVisZoom = False
        Me.edEt_proprs1.NTSOldValue = ""
        Me.edEt_proprs1.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edEt_proprs1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edEt_proprs1.Properties.AutoHeight = False
        Me.edEt_proprs1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edEt_proprs1.Properties.MaxLength = 65536
        Me.edEt_proprs1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edEt_proprs1.Size = New System.Drawing.Size(521, 20)
        Me.edEt_proprs1.TabIndex = 639
        '
        'lbEt_propdest
        '
        Me.lbEt_propdest.AutoSize = True
        Me.lbEt_propdest.BackColor = System.Drawing.Color.Transparent
        Me.lbEt_propdest.Location = New System.Drawing.Point(462, 15)
        Me.lbEt_propdest.Name = "lbEt_propdest"
        Me.lbEt_propdest.NTSDbField = ""
        Me.lbEt_propdest.Size = New System.Drawing.Size(93, 13)
        Me.lbEt_propdest.TabIndex = 637
        Me.lbEt_propdest.Text = "Cod. destinazione"
        Me.lbEt_propdest.Tooltip = ""
        Me.lbEt_propdest.UseMnemonic = False
        '
        'edEt_propdest
        '
        Me.edEt_propdest.Cursor = System.Windows.Forms.Cursors.Default
        Me.edEt_propdest.Location = New System.Drawing.Point(569, 12)
        Me.edEt_propdest.Name = "edEt_propdest"
        Me.edEt_propdest.NTSDbField = ""
        Me.edEt_propdest.NTSFormat = "0"
        Me.edEt_propdest.NTSForzaVisZoom = False
        Me.edEt_propdest.NTSOldValue = ""
        Me.edEt_propdest.Properties.Appearance.Options.UseTextOptions = True
        Me.edEt_propdest.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edEt_propdest.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edEt_propdest.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edEt_propdest.Properties.AutoHeight = False
        Me.edEt_propdest.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edEt_propdest.Properties.MaxLength = 65536
        Me.edEt_propdest.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edEt_propdest.Size = New System.Drawing.Size(67, 20)
        Me.edEt_propdest.TabIndex = 636
        '
        'lbEt_propcod
        '
        Me.lbEt_propcod.AutoSize = True
        Me.lbEt_propcod.BackColor = System.Drawing.Color.Transparent
        Me.lbEt_propcod.Location = New System.Drawing.Point(259, 15)
        Me.lbEt_propcod.Name = "lbEt_propcod"
        Me.lbEt_propcod.NTSDbField = ""
        Me.lbEt_propcod.Size = New System.Drawing.Size(99, 13)
        Me.lbEt_propcod.TabIndex = 634
        Me.lbEt_propcod.Text = "Cod. soggetto pro."
        Me.lbEt_propcod.Tooltip = ""
        Me.lbEt_propcod.UseMnemonic = False
        '
        'edEt_propcod
        '
        Me.edEt_propcod.Cursor = System.Windows.Forms.Cursors.Default
        Me.edEt_propcod.Location = New System.Drawing.Point(366, 12)
        Me.edEt_propcod.Name = "edEt_propcod"
        Me.edEt_propcod.NTSDbField = ""
        Me.edEt_propcod.NTSFormat = "0"
        Me.edEt_propcod.NTSForzaVisZoom = False
        Me.edEt_propcod.NTSOldValue = ""
        Me.edEt_propcod.Properties.Appearance.Options.UseTextOptions = True
        Me.edEt_propcod.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edEt_propcod.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edEt_propcod.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edEt_propcod.Properties.AutoHeight = False
        Me.edEt_propcod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edEt_propcod.Properties.MaxLength = 65536
        Me.edEt_propcod.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edEt_propcod.Size = New System.Drawing.Size(90, 20)
        Me.edEt_propcod.TabIndex = 633
        '
        'lbEt_proptipo
        '
        Me.lbEt_proptipo.AutoSize = True
        Me.lbEt_proptipo.BackColor = System.Drawing.Color.Transparent
        Me.lbEt_proptipo.Location = New System.Drawing.Point(8, 15)
        Me.lbEt_proptipo.Name = "lbEt_proptipo"
        Me.lbEt_proptipo.NTSDbField = ""
        Me.lbEt_proptipo.Size = New System.Drawing.Size(63, 13)
        Me.lbEt_proptipo.TabIndex = 631
        Me.lbEt_proptipo.Text = "Proprietario"
        Me.lbEt_proptipo.Tooltip = ""
        Me.lbEt_proptipo.UseMnemonic = False
        '
        'cbEt_proptipo
        '
        Me.cbEt_proptipo.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbEt_proptipo.DataSource = Nothing
        Me.cbEt_proptipo.DisplayMember = ""
        Me.cbEt_proptipo.EditValue = ""
        Me.cbEt_proptipo.Location = New System.Drawing.Point(115, 12)
        Me.cbEt_proptipo.Name = "cbEt_proptipo"
        Me.cbEt_proptipo.NTSDbField = ""
        Me.cbEt_proptipo.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cbEt_proptipo.Properties.Appearance.Options.UseBackColor = True
        Me.cbEt_proptipo.Properties.AutoHeight = False
        Me.cbEt_proptipo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbEt_proptipo.Properties.DropDownRows = 30
        Me.cbEt_proptipo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbEt_proptipo.SelectedValue = ""
        Me.cbEt_proptipo.Size = New System.Drawing.Size(140, 20)
        Me.cbEt_proptipo.TabIndex = 630
        Me.cbEt_proptipo.ValueMember = ""
        '
        'tsSctrPage4
        '
        Me.tsSctrPage4.AllowDrop = True
        Me.tsSctrPage4.Controls.Add(Me.pnSctrPage4)
        Me.tsSctrPage4.Enable = True
        Me.tsSctrPage4.Name = "tsSctrPage4"
        Me.tsSctrPage4.Size = New System.Drawing.Size(652, 299)
        Me.tsSctrPage4.Text = "Merci e luogo carico"
        '
        'pnSctrPage4
        '
        Me.pnSctrPage4.AllowDrop = True
        Me.pnSctrPage4.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnSctrPage4.Appearance.Options.UseBackColor = True
        Me.pnSctrPage4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnSctrPage4.Controls.Add(Me.lbXx_lcstat)
        Me.pnSctrPage4.Controls.Add(Me.lbEt_lccitt)
        Me.pnSctrPage4.Controls.Add(Me.edEt_lccitt)
        Me.pnSctrPage4.Controls.Add(Me.edEt_lcind)
        Me.pnSctrPage4.Controls.Add(Me.lbEt_lcstat)
        Me.pnSctrPage4.Controls.Add(Me.lbEt_lccap)
        Me.pnSctrPage4.Controls.Add(Me.edEt_lcstat)
        Me.pnSctrPage4.Controls.Add(Me.lbEt_lcind)
        Me.pnSctrPage4.Controls.Add(Me.edEt_lccap)
        Me.pnSctrPage4.Controls.Add(Me.edEt_lcprov)
        Me.pnSctrPage4.Controls.Add(Me.lbEt_lcprov)
        Me.pnSctrPage4.Controls.Add(Me.lbEt_lcdest)
        Me.pnSctrPage4.Controls.Add(Me.edEt_lcdest)
        Me.pnSctrPage4.Controls.Add(Me.lbEt_lcconto)
        Me.pnSctrPage4.Controls.Add(Me.edEt_lcconto)
        Me.pnSctrPage4.Controls.Add(Me.lbEt_lctipo)
        Me.pnSctrPage4.Controls.Add(Me.cbEt_lctipo)
        Me.pnSctrPage4.Controls.Add(Me.lbEt_peso)
        Me.pnSctrPage4.Controls.Add(Me.edEt_peso)
        Me.pnSctrPage4.Controls.Add(Me.lbEt_quant)
        Me.pnSctrPage4.Controls.Add(Me.edEt_quant)
        Me.pnSctrPage4.Controls.Add(Me.lbEt_tipmerce)
        Me.pnSctrPage4.Controls.Add(Me.edEt_tipmerce)
        Me.pnSctrPage4.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnSctrPage4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnSctrPage4.Location = New System.Drawing.Point(0, 0)
        Me.pnSctrPage4.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.pnSctrPage4.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnSctrPage4.Name = "pnSctrPage4"
        Me.pnSctrPage4.NTSActiveTrasparency = True
        Me.pnSctrPage4.Size = New System.Drawing.Size(652, 299)
        Me.pnSctrPage4.TabIndex = 687
        Me.pnSctrPage4.Text = "NtsPanel3"
        '
        'lbXx_lcstat
        '
        Me.lbXx_lcstat.BackColor = System.Drawing.Color.Transparent
        Me.lbXx_lcstat.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbXx_lcstat.Location = New System.Drawing.Point(511, 180)
        Me.lbXx_lcstat.Name = "lbXx_lcstat"
        Me.lbXx_lcstat.NTSDbField = ""
        Me.lbXx_lcstat.Size = New System.Drawing.Size(125, 20)
        Me.lbXx_lcstat.TabIndex = 709
        Me.lbXx_lcstat.Tooltip = ""
        Me.lbXx_lcstat.UseMnemonic = False
        '
        'lbEt_lccitt
        '
        Me.lbEt_lccitt.AutoSize = True
        Me.lbEt_lccitt.BackColor = System.Drawing.Color.Transparent
        Me.lbEt_lccitt.Location = New System.Drawing.Point(8, 157)
        Me.lbEt_lccitt.Name = "lbEt_lccitt"
        Me.lbEt_lccitt.NTSDbField = ""
        Me.lbEt_lccitt.Size = New System.Drawing.Size(67, 13)
        Me.lbEt_lccitt.TabIndex = 701
        Me.lbEt_lccitt.Text = "Citta/località"
        Me.lbEt_lccitt.Tooltip = ""
        Me.lbEt_lccitt.UseMnemonic = False
        '
        'edEt_lccitt
        '
        Me.edEt_lccitt.Cursor = System.Windows.Forms.Cursors.Default
        Me.edEt_lccitt.Location = New System.Drawing.Point(115, 154)
        Me.edEt_lccitt.Name = "edEt_lccitt"
        Me.edEt_lccitt.NTSDbField = ""
        Me.edEt_lccitt.NTSForzaVisZoom = False
        Me.edEt_lccitt.NTSOldValue = ""
        Me.edEt_lccitt.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edEt_lccitt.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edEt_lccitt.Properties.AutoHeight = False
        Me.edEt_lccitt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edEt_lccitt.Properties.MaxLength = 65536
        Me.edEt_lccitt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edEt_lccitt.Size = New System.Drawing.Size(521, 20)
        Me.edEt_lccitt.TabIndex = 706
        '
        'edEt_lcind
        '
        Me.edEt_lcind.Cursor = System.Windows.Forms.Cursors.Default
        Me.edEt_lcind.Location = New System.Drawing.Point(115, 128)
        Me.edEt_lcind.Name = "edEt_lcind"
        Me.edEt_lcind.NTSDbField = ""
        Me.edEt_lcind.NTSForzaVisZoom = False
        Me.edEt_lcind.NTSOldValue = ""
        Me.edEt_lcind.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edEt_lcind.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edEt_lcind.Properties.AutoHeight = False
        Me.edEt_lcind.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edEt_lcind.Properties.MaxLength = 65536
        Me.edEt_lcind.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edEt_lcind.Size = New System.Drawing.Size(521, 20)
        Me.edEt_lcind.TabIndex = 704
        '
        'lbEt_lcstat
        '
        Me.lbEt_lcstat.AutoSize = True
        Me.lbEt_lcstat.BackColor = System.Drawing.Color.Transparent
        Me.lbEt_lcstat.Location = New System.Drawing.Point(335, 181)
        Me.lbEt_lcstat.Name = "lbEt_lcstat"
        Me.lbEt_lcstat.NTSDbField = ""
        Me.lbEt_lcstat.Size = New System.Drawing.Size(58, 13)
        Me.lbEt_lcstat.TabIndex = 703
        Me.lbEt_lcstat.Text = "Cod. stato"
        Me.lbEt_lcstat.Tooltip = ""
        Me.lbEt_lcstat.UseMnemonic = False
        '
        'lbEt_lccap
        '
        Me.lbEt_lccap.AutoSize = True
        Me.lbEt_lccap.BackColor = System.Drawing.Color.Transparent
        Me.lbEt_lccap.Location = New System.Drawing.Point(8, 183)
        Me.lbEt_lccap.Name = "lbEt_lccap"
        Me.lbEt_lccap.NTSDbField = ""
        Me.lbEt_lccap.Size = New System.Drawing.Size(26, 13)
        Me.lbEt_lccap.TabIndex = 700
        Me.lbEt_lccap.Text = "Cap"
        Me.lbEt_lccap.Tooltip = ""
        Me.lbEt_lccap.UseMnemonic = False
        '
        'edEt_lcstat
        '
        Me.edEt_lcstat.Cursor = System.Windows.Forms.Cursors.Default
        Me.edEt_lcstat.Location = New System.Drawing.Point(442, 180)
        Me.edEt_lcstat.Name = "edEt_lcstat"
        Me.edEt_lcstat.NTSDbField = ""
        Me.edEt_lcstat.NTSForzaVisZoom = False
        Me.edEt_lcstat.NTSOldValue = ""
        Me.edEt_lcstat.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edEt_lcstat.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edEt_lcstat.Properties.AutoHeight = False
        Me.edEt_lcstat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edEt_lcstat.Properties.MaxLength = 65536
        Me.edEt_lcstat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edEt_lcstat.Size = New System.Drawing.Size(63, 20)
        Me.edEt_lcstat.TabIndex = 708
        '
        'lbEt_lcind
        '
        Me.lbEt_lcind.AutoSize = True
        Me.lbEt_lcind.BackColor = System.Drawing.Color.Transparent
        Me.lbEt_lcind.Location = New System.Drawing.Point(8, 131)
        Me.lbEt_lcind.Name = "lbEt_lcind"
        Me.lbEt_lcind.NTSDbField = ""
        Me.lbEt_lcind.Size = New System.Drawing.Size(47, 13)
        Me.lbEt_lcind.TabIndex = 699
        Me.lbEt_lcind.Text = "Indirizzo"
        Me.lbEt_lcind.Tooltip = ""
        Me.lbEt_lcind.UseMnemonic = False
        '
        'edEt_lccap
        '
        Me.edEt_lccap.Cursor = System.Windows.Forms.Cursors.Default
        Me.edEt_lccap.Location = New System.Drawing.Point(115, 180)
        Me.edEt_lccap.Name = "edEt_lccap"
        Me.edEt_lccap.NTSDbField = ""
        Me.edEt_lccap.NTSForzaVisZoom = False
        Me.edEt_lccap.NTSOldValue = ""
        Me.edEt_lccap.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edEt_lccap.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edEt_lccap.Properties.AutoHeight = False
        Me.edEt_lccap.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edEt_lccap.Properties.MaxLength = 65536
        Me.edEt_lccap.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edEt_lccap.Size = New System.Drawing.Size(63, 20)
        Me.edEt_lccap.TabIndex = 705
        '
        'edEt_lcprov
        '
        Me.edEt_lcprov.Cursor = System.Windows.Forms.Cursors.Default
        Me.edEt_lcprov.Location = New System.Drawing.Point(263, 180)
        Me.edEt_lcprov.Name = "edEt_lcprov"
        Me.edEt_lcprov.NTSDbField = ""
        Me.edEt_lcprov.NTSForzaVisZoom = False
        Me.edEt_lcprov.NTSOldValue = ""
        Me.edEt_lcprov.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edEt_lcprov.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edEt_lcprov.Properties.AutoHeight = False
        Me.edEt_lcprov.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edEt_lcprov.Properties.MaxLength = 65536
        Me.edEt_lcprov.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edEt_lcprov.Size = New System.Drawing.Size(45, 20)
        Me.edEt_lcprov.TabIndex = 707
        '
        'lbEt_lcprov
        '
        Me.lbEt_lcprov.AutoSize = True

    End Sub

End Class
