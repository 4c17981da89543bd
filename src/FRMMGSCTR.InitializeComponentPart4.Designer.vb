Partial Class FRMMGSCTR
  Inherits FRM__CHIL
#Region "Windows Form Designer generated code"

  Private Sub InitializeComponentPart4()
    '
    'lbEt_lcprov
    '
    Me.lbEt_lcprov.BackColor = System.Drawing.Color.Transparent
    Me.lbEt_lcprov.Location = New System.Drawing.Point(184, 183)
    Me.lbEt_lcprov.Name = "lbEt_lcprov"
    Me.lbEt_lcprov.NTSDbField = ""
    Me.lbEt_lcprov.Size = New System.Drawing.Size(50, 13)
    Me.lbEt_lcprov.TabIndex = 702
    Me.lbEt_lcprov.Text = "Provincia"
    Me.lbEt_lcprov.Tooltip = ""
    Me.lbEt_lcprov.UseMnemonic = False
    '
    'lbEt_lcdest
    '
    Me.lbEt_lcdest.AutoSize = True
    Me.lbEt_lcdest.BackColor = System.Drawing.Color.Transparent
    Me.lbEt_lcdest.Location = New System.Drawing.Point(462, 105)
    Me.lbEt_lcdest.Name = "lbEt_lcdest"
    Me.lbEt_lcdest.NTSDbField = ""
    Me.lbEt_lcdest.Size = New System.Drawing.Size(93, 13)
    Me.lbEt_lcdest.TabIndex = 698
    Me.lbEt_lcdest.Text = "Cod. destinazione"
    Me.lbEt_lcdest.Tooltip = ""
    Me.lbEt_lcdest.UseMnemonic = False
    '
    'edEt_lcdest
    '
    Me.edEt_lcdest.Cursor = System.Windows.Forms.Cursors.Default
    Me.edEt_lcdest.Location = New System.Drawing.Point(569, 102)
    Me.edEt_lcdest.Name = "edEt_lcdest"
    Me.edEt_lcdest.NTSDbField = ""
    Me.edEt_lcdest.NTSFormat = "0"
    Me.edEt_lcdest.NTSForzaVisZoom = False
    Me.edEt_lcdest.NTSOldValue = ""
    Me.edEt_lcdest.Properties.Appearance.Options.UseTextOptions = True
    Me.edEt_lcdest.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.edEt_lcdest.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edEt_lcdest.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edEt_lcdest.Properties.AutoHeight = False
    Me.edEt_lcdest.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.edEt_lcdest.Properties.MaxLength = 65536
    Me.edEt_lcdest.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edEt_lcdest.Size = New System.Drawing.Size(67, 20)
    Me.edEt_lcdest.TabIndex = 697
    '
    'lbEt_lcconto
    '
    Me.lbEt_lcconto.AutoSize = True
    Me.lbEt_lcconto.BackColor = System.Drawing.Color.Transparent
    Me.lbEt_lcconto.Location = New System.Drawing.Point(259, 105)
    Me.lbEt_lcconto.Name = "lbEt_lcconto"
    Me.lbEt_lcconto.NTSDbField = ""
    Me.lbEt_lcconto.Size = New System.Drawing.Size(61, 13)
    Me.lbEt_lcconto.TabIndex = 696
    Me.lbEt_lcconto.Text = "Cod. carico"
    Me.lbEt_lcconto.Tooltip = ""
    Me.lbEt_lcconto.UseMnemonic = False
    '
    'edEt_lcconto
    '
    Me.edEt_lcconto.Cursor = System.Windows.Forms.Cursors.Default
    Me.edEt_lcconto.Location = New System.Drawing.Point(366, 102)
    Me.edEt_lcconto.Name = "edEt_lcconto"
    Me.edEt_lcconto.NTSDbField = ""
    Me.edEt_lcconto.NTSFormat = "0"
    Me.edEt_lcconto.NTSForzaVisZoom = False
    Me.edEt_lcconto.NTSOldValue = ""
    Me.edEt_lcconto.Properties.Appearance.Options.UseTextOptions = True
    Me.edEt_lcconto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.edEt_lcconto.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edEt_lcconto.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edEt_lcconto.Properties.AutoHeight = False
    Me.edEt_lcconto.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.edEt_lcconto.Properties.MaxLength = 65536
    Me.edEt_lcconto.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edEt_lcconto.Size = New System.Drawing.Size(90, 20)
    Me.edEt_lcconto.TabIndex = 695
    '
    'lbEt_lctipo
    '
    Me.lbEt_lctipo.AutoSize = True
    Me.lbEt_lctipo.BackColor = System.Drawing.Color.Transparent
    Me.lbEt_lctipo.Location = New System.Drawing.Point(8, 105)
    Me.lbEt_lctipo.Name = "lbEt_lctipo"
    Me.lbEt_lctipo.NTSDbField = ""
    Me.lbEt_lctipo.Size = New System.Drawing.Size(67, 13)
    Me.lbEt_lctipo.TabIndex = 694
    Me.lbEt_lctipo.Text = "Luogo carico"
    Me.lbEt_lctipo.Tooltip = ""
    Me.lbEt_lctipo.UseMnemonic = False
    '
    'cbEt_lctipo
    '
    Me.cbEt_lctipo.Cursor = System.Windows.Forms.Cursors.Default
    Me.cbEt_lctipo.DataSource = Nothing
    Me.cbEt_lctipo.DisplayMember = ""
    Me.cbEt_lctipo.EditValue = ""
    Me.cbEt_lctipo.Location = New System.Drawing.Point(115, 102)
    Me.cbEt_lctipo.Name = "cbEt_lctipo"
    Me.cbEt_lctipo.NTSDbField = ""
    Me.cbEt_lctipo.Properties.Appearance.BackColor = System.Drawing.Color.White
    Me.cbEt_lctipo.Properties.Appearance.Options.UseBackColor = True
    Me.cbEt_lctipo.Properties.AutoHeight = False
    Me.cbEt_lctipo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.cbEt_lctipo.Properties.DropDownRows = 30
    Me.cbEt_lctipo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
    Me.cbEt_lctipo.SelectedValue = ""
    Me.cbEt_lctipo.Size = New System.Drawing.Size(140, 20)
    Me.cbEt_lctipo.TabIndex = 693
    Me.cbEt_lctipo.ValueMember = ""
    '
    'lbEt_peso
    '
    Me.lbEt_peso.AutoSize = True
    Me.lbEt_peso.BackColor = System.Drawing.Color.Transparent
    Me.lbEt_peso.Location = New System.Drawing.Point(371, 79)
    Me.lbEt_peso.Name = "lbEt_peso"
    Me.lbEt_peso.NTSDbField = ""
    Me.lbEt_peso.Size = New System.Drawing.Size(57, 13)
    Me.lbEt_peso.TabIndex = 692
    Me.lbEt_peso.Text = "Peso lordo"
    Me.lbEt_peso.Tooltip = ""
    Me.lbEt_peso.UseMnemonic = False
    '
    'edEt_peso
    '
    Me.edEt_peso.Cursor = System.Windows.Forms.Cursors.Default
    Me.edEt_peso.Location = New System.Drawing.Point(442, 76)
    Me.edEt_peso.Name = "edEt_peso"
    Me.edEt_peso.NTSDbField = ""
    Me.edEt_peso.NTSFormat = "0"
    Me.edEt_peso.NTSForzaVisZoom = False
    Me.edEt_peso.NTSOldValue = ""
    Me.edEt_peso.Properties.Appearance.Options.UseTextOptions = True
    Me.edEt_peso.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.edEt_peso.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edEt_peso.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edEt_peso.Properties.AutoHeight = False
    Me.edEt_peso.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.edEt_peso.Properties.MaxLength = 65536
    Me.edEt_peso.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edEt_peso.Size = New System.Drawing.Size(86, 20)
    Me.edEt_peso.TabIndex = 691
    '
    'lbEt_quant
    '
    Me.lbEt_quant.AutoSize = True
    Me.lbEt_quant.BackColor = System.Drawing.Color.Transparent
    Me.lbEt_quant.Location = New System.Drawing.Point(8, 79)
    Me.lbEt_quant.Name = "lbEt_quant"
    Me.lbEt_quant.NTSDbField = ""
    Me.lbEt_quant.Size = New System.Drawing.Size(49, 13)
    Me.lbEt_quant.TabIndex = 690
    Me.lbEt_quant.Text = "Quantità"
    Me.lbEt_quant.Tooltip = ""
    Me.lbEt_quant.UseMnemonic = False
    '
    'edEt_quant
    '
    Me.edEt_quant.Cursor = System.Windows.Forms.Cursors.Default
    Me.edEt_quant.Location = New System.Drawing.Point(115, 76)
    Me.edEt_quant.Name = "edEt_quant"
    Me.edEt_quant.NTSDbField = ""
    Me.edEt_quant.NTSFormat = "0"
    Me.edEt_quant.NTSForzaVisZoom = False
    Me.edEt_quant.NTSOldValue = ""
    Me.edEt_quant.Properties.Appearance.Options.UseTextOptions = True
    Me.edEt_quant.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.edEt_quant.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edEt_quant.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edEt_quant.Properties.AutoHeight = False
    Me.edEt_quant.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.edEt_quant.Properties.MaxLength = 65536
    Me.edEt_quant.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edEt_quant.Size = New System.Drawing.Size(86, 20)
    Me.edEt_quant.TabIndex = 689
    '
    'lbEt_tipmerce
    '
    Me.lbEt_tipmerce.AutoSize = True
    Me.lbEt_tipmerce.BackColor = System.Drawing.Color.Transparent
    Me.lbEt_tipmerce.Location = New System.Drawing.Point(9, 14)
    Me.lbEt_tipmerce.Name = "lbEt_tipmerce"
    Me.lbEt_tipmerce.NTSDbField = ""
    Me.lbEt_tipmerce.Size = New System.Drawing.Size(81, 13)
    Me.lbEt_tipmerce.TabIndex = 688
    Me.lbEt_tipmerce.Text = "Tipologia merce"
    Me.lbEt_tipmerce.Tooltip = ""
    Me.lbEt_tipmerce.UseMnemonic = False
    '
    'edEt_tipmerce
    '
    Me.edEt_tipmerce.Cursor = System.Windows.Forms.Cursors.Default
    Me.edEt_tipmerce.Location = New System.Drawing.Point(115, 12)
    Me.edEt_tipmerce.Name = "edEt_tipmerce"
    Me.edEt_tipmerce.NTSDbField = ""
    Me.edEt_tipmerce.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edEt_tipmerce.Size = New System.Drawing.Size(521, 58)
    Me.edEt_tipmerce.TabIndex = 687
    '
    'tsSctrPage5
    '
    Me.tsSctrPage5.AllowDrop = True
    Me.tsSctrPage5.Controls.Add(Me.pnSctrPage5)
    Me.tsSctrPage5.Enable = True
    Me.tsSctrPage5.Name = "tsSctrPage5"
    Me.tsSctrPage5.Size = New System.Drawing.Size(652, 299)
    Me.tsSctrPage5.Text = "Luogo scarico e altro"
    '
    'pnSctrPage5
    '
    Me.pnSctrPage5.AllowDrop = True
    Me.pnSctrPage5.Appearance.BackColor = System.Drawing.Color.Transparent
    Me.pnSctrPage5.Appearance.Options.UseBackColor = True
    Me.pnSctrPage5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    Me.pnSctrPage5.Controls.Add(Me.lbXx_datcomp)
    Me.pnSctrPage5.Controls.Add(Me.edXx_datcomp)
    Me.pnSctrPage5.Controls.Add(Me.lbEt_compilat)
    Me.pnSctrPage5.Controls.Add(Me.edEt_compilat)
    Me.pnSctrPage5.Controls.Add(Me.edEt_compcitt)
    Me.pnSctrPage5.Controls.Add(Me.lbEt_compcitt)
    Me.pnSctrPage5.Controls.Add(Me.lbEt_istruz)
    Me.pnSctrPage5.Controls.Add(Me.edEt_istruz)
    Me.pnSctrPage5.Controls.Add(Me.lbXx_lsstat)
    Me.pnSctrPage5.Controls.Add(Me.lbEt_lscitt)
    Me.pnSctrPage5.Controls.Add(Me.edEt_lscitt)
    Me.pnSctrPage5.Controls.Add(Me.edEt_lsind)
    Me.pnSctrPage5.Controls.Add(Me.lbEt_lsstat)
    Me.pnSctrPage5.Controls.Add(Me.lbEt_lscap)
    Me.pnSctrPage5.Controls.Add(Me.edEt_lsstat)
    Me.pnSctrPage5.Controls.Add(Me.lbEt_lsind)
    Me.pnSctrPage5.Controls.Add(Me.edEt_lscap)
    Me.pnSctrPage5.Controls.Add(Me.edEt_lsprov)
    Me.pnSctrPage5.Controls.Add(Me.lbEt_lsprov)
    Me.pnSctrPage5.Controls.Add(Me.lbEt_lsdest)
    Me.pnSctrPage5.Controls.Add(Me.edEt_lsdest)
    Me.pnSctrPage5.Controls.Add(Me.lbEt_lsconto)
    Me.pnSctrPage5.Controls.Add(Me.edEt_lsconto)
    Me.pnSctrPage5.Controls.Add(Me.lbEt_lstipo)
    Me.pnSctrPage5.Controls.Add(Me.cbEt_lstipo)
    Me.pnSctrPage5.Cursor = System.Windows.Forms.Cursors.Default
    Me.pnSctrPage5.Dock = System.Windows.Forms.DockStyle.Fill
    Me.pnSctrPage5.Location = New System.Drawing.Point(0, 0)
    Me.pnSctrPage5.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
    Me.pnSctrPage5.LookAndFeel.UseDefaultLookAndFeel = False
    Me.pnSctrPage5.Name = "pnSctrPage5"
    Me.pnSctrPage5.NTSActiveTrasparency = True
    Me.pnSctrPage5.Size = New System.Drawing.Size(652, 299)
    Me.pnSctrPage5.TabIndex = 714
    Me.pnSctrPage5.Text = "NtsPanel3"
    '
    'lbXx_datcomp
    '
    Me.lbXx_datcomp.AutoSize = True
    Me.lbXx_datcomp.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_datcomp.Location = New System.Drawing.Point(8, 183)
    Me.lbXx_datcomp.Name = "lbXx_datcomp"
    Me.lbXx_datcomp.NTSDbField = ""
    Me.lbXx_datcomp.Size = New System.Drawing.Size(62, 13)
    Me.lbXx_datcomp.TabIndex = 738
    Me.lbXx_datcomp.Text = "Data comp."
    Me.lbXx_datcomp.Tooltip = ""
    Me.lbXx_datcomp.UseMnemonic = False
    '
    'edXx_datcomp
    '
    Me.edXx_datcomp.Cursor = System.Windows.Forms.Cursors.Default
    Me.edXx_datcomp.Location = New System.Drawing.Point(115, 180)
    Me.edXx_datcomp.Name = "edXx_datcomp"
    Me.edXx_datcomp.NTSDbField = ""
    Me.edXx_datcomp.NTSForzaVisZoom = False
    Me.edXx_datcomp.NTSOldValue = ""
    Me.edXx_datcomp.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edXx_datcomp.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edXx_datcomp.Properties.AutoHeight = False
    Me.edXx_datcomp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.edXx_datcomp.Properties.MaxLength = 65536
    Me.edXx_datcomp.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edXx_datcomp.Size = New System.Drawing.Size(88, 20)
    Me.edXx_datcomp.TabIndex = 737
    '
    'lbEt_compilat
    '
    Me.lbEt_compilat.AutoSize = True
    Me.lbEt_compilat.BackColor = System.Drawing.Color.Transparent
    Me.lbEt_compilat.Location = New System.Drawing.Point(8, 235)
    Me.lbEt_compilat.Name = "lbEt_compilat"
    Me.lbEt_compilat.NTSDbField = ""
    Me.lbEt_compilat.Size = New System.Drawing.Size(97, 13)
    Me.lbEt_compilat.TabIndex = 734
    Me.lbEt_compilat.Text = "Nome/cogn. comp."
    Me.lbEt_compilat.Tooltip = ""
    Me.lbEt_compilat.UseMnemonic = False
    '
    'edEt_compilat
    '
    Me.edEt_compilat.Cursor = System.Windows.Forms.Cursors.Default
    Me.edEt_compilat.Location = New System.Drawing.Point(115, 232)
    Me.edEt_compilat.Name = "edEt_compilat"
    Me.edEt_compilat.NTSDbField = ""
    Me.edEt_compilat.NTSForzaVisZoom = False
    Me.edEt_compilat.NTSOldValue = ""
    Me.edEt_compilat.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edEt_compilat.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edEt_compilat.Properties.AutoHeight = False
    Me.edEt_compilat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.edEt_compilat.Properties.MaxLength = 65536
    Me.edEt_compilat.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edEt_compilat.Size = New System.Drawing.Size(521, 20)
    Me.edEt_compilat.TabIndex = 736
    '
    'edEt_compcitt
    '
    Me.edEt_compcitt.Cursor = System.Windows.Forms.Cursors.Default
    Me.edEt_compcitt.Location = New System.Drawing.Point(115, 206)
    Me.edEt_compcitt.Name = "edEt_compcitt"
    Me.edEt_compcitt.NTSDbField = ""
    Me.edEt_compcitt.NTSForzaVisZoom = False
    Me.edEt_compcitt.NTSOldValue = ""
    Me.edEt_compcitt.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edEt_compcitt.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edEt_compcitt.Properties.AutoHeight = False
    Me.edEt_compcitt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.edEt_compcitt.Properties.MaxLength = 65536
    Me.edEt_compcitt.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edEt_compcitt.Size = New System.Drawing.Size(521, 20)
    Me.edEt_compcitt.TabIndex = 735
    '
    'lbEt_compcitt
    '
    Me.lbEt_compcitt.AutoSize = True
    Me.lbEt_compcitt.BackColor = System.Drawing.Color.Transparent
    Me.lbEt_compcitt.Location = New System.Drawing.Point(8, 209)
    Me.lbEt_compcitt.Name = "lbEt_compcitt"
    Me.lbEt_compcitt.NTSDbField = ""
    Me.lbEt_compcitt.Size = New System.Drawing.Size(62, 13)
    Me.lbEt_compcitt.TabIndex = 733
    Me.lbEt_compcitt.Text = "Città comp."
    Me.lbEt_compcitt.Tooltip = ""
    Me.lbEt_compcitt.UseMnemonic = False
    '
    'lbEt_istruz
    '
    Me.lbEt_istruz.AutoSize = True
    Me.lbEt_istruz.BackColor = System.Drawing.Color.Transparent
    Me.lbEt_istruz.Location = New System.Drawing.Point(8, 118)
    Me.lbEt_istruz.Name = "lbEt_istruz"
    Me.lbEt_istruz.NTSDbField = ""
    Me.lbEt_istruz.Size = New System.Drawing.Size(73, 13)
    Me.lbEt_istruz.TabIndex = 732
    Me.lbEt_istruz.Text = "Eventuali istr."
    Me.lbEt_istruz.Tooltip = ""
    Me.lbEt_istruz.UseMnemonic = False
    '
    'edEt_istruz
    '
    Me.edEt_istruz.Cursor = System.Windows.Forms.Cursors.Default
    Me.edEt_istruz.Location = New System.Drawing.Point(115, 118)
    Me.edEt_istruz.Name = "edEt_istruz"
    Me.edEt_istruz.NTSDbField = ""
    Me.edEt_istruz.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edEt_istruz.Size = New System.Drawing.Size(521, 58)
    Me.edEt_istruz.TabIndex = 731
    '
    'lbXx_lsstat
    '
    Me.lbXx_lsstat.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_lsstat.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.lbXx_lsstat.Location = New System.Drawing.Point(511, 91)
    Me.lbXx_lsstat.Name = "lbXx_lsstat"
    Me.lbXx_lsstat.NTSDbField = ""
    Me.lbXx_lsstat.Size = New System.Drawing.Size(125, 20)
    Me.lbXx_lsstat.TabIndex = 730
    Me.lbXx_lsstat.Tooltip = ""
    Me.lbXx_lsstat.UseMnemonic = False
    '
    'lbEt_lscitt
    '
    Me.lbEt_lscitt.AutoSize = True
    Me.lbEt_lscitt.BackColor = System.Drawing.Color.Transparent
    Me.lbEt_lscitt.Location = New System.Drawing.Point(8, 67)
    Me.lbEt_lscitt.Name = "lbEt_lscitt"
    Me.lbEt_lscitt.NTSDbField = ""
    Me.lbEt_lscitt.Size = New System.Drawing.Size(67, 13)
    Me.lbEt_lscitt.TabIndex = 722
    Me.lbEt_lscitt.Text = "Citta/località"
    Me.lbEt_lscitt.Tooltip = ""
    Me.lbEt_lscitt.UseMnemonic = False
    '
    'edEt_lscitt
    '
    Me.edEt_lscitt.Cursor = System.Windows.Forms.Cursors.Default
    Me.edEt_lscitt.Location = New System.Drawing.Point(115, 64)
    Me.edEt_lscitt.Name = "edEt_lscitt"
    Me.edEt_lscitt.NTSDbField = ""
    Me.edEt_lscitt.NTSForzaVisZoom = False
    Me.edEt_lscitt.NTSOldValue = ""
    Me.edEt_lscitt.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edEt_lscitt.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edEt_lscitt.Properties.AutoHeight = False
    Me.edEt_lscitt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.edEt_lscitt.Properties.MaxLength = 65536
    Me.edEt_lscitt.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edEt_lscitt.Size = New System.Drawing.Size(521, 20)
    Me.edEt_lscitt.TabIndex = 727
    '
    'edEt_lsind
    '
    Me.edEt_lsind.Cursor = System.Windows.Forms.Cursors.Default
    Me.edEt_lsind.Location = New System.Drawing.Point(115, 38)
    Me.edEt_lsind.Name = "edEt_lsind"
    Me.edEt_lsind.NTSDbField = ""
    Me.edEt_lsind.NTSForzaVisZoom = False
    Me.edEt_lsind.NTSOldValue = ""
    Me.edEt_lsind.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edEt_lsind.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edEt_lsind.Properties.AutoHeight = False
    Me.edEt_lsind.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.edEt_lsind.Properties.MaxLength = 65536
    Me.edEt_lsind.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edEt_lsind.Size = New System.Drawing.Size(521, 20)
    Me.edEt_lsind.TabIndex = 725
    '
    'lbEt_lsstat
    '
    Me.lbEt_lsstat.AutoSize = True
    Me.lbEt_lsstat.BackColor = System.Drawing.Color.Transparent
    Me.lbEt_lsstat.Location = New System.Drawing.Point(335, 91)
    Me.lbEt_lsstat.Name = "lbEt_lsstat"
    Me.lbEt_lsstat.NTSDbField = ""
    Me.lbEt_lsstat.Size = New System.Drawing.Size(58, 13)
    Me.lbEt_lsstat.TabIndex = 724
    Me.lbEt_lsstat.Text = "Cod. stato"
    Me.lbEt_lsstat.Tooltip = ""
    Me.lbEt_lsstat.UseMnemonic = False
    '
    'lbEt_lscap
    '
    Me.lbEt_lscap.AutoSize = True
    Me.lbEt_lscap.BackColor = System.Drawing.Color.Transparent
    Me.lbEt_lscap.Location = New System.Drawing.Point(8, 93)
    Me.lbEt_lscap.Name = "lbEt_lscap"
    Me.lbEt_lscap.NTSDbField = ""
    Me.lbEt_lscap.Size = New System.Drawing.Size(26, 13)
    Me.lbEt_lscap.TabIndex = 721
    Me.lbEt_lscap.Text = "Cap"
    Me.lbEt_lscap.Tooltip = ""
    Me.lbEt_lscap.UseMnemonic = False
    '
    'edEt_lsstat
    '
    Me.edEt_lsstat.Cursor = System.Windows.Forms.Cursors.Default
    Me.edEt_lsstat.Location = New System.Drawing.Point(442, 90)
    Me.edEt_lsstat.Name = "edEt_lsstat"
    Me.edEt_lsstat.NTSDbField = ""
    Me.edEt_lsstat.NTSForzaVisZoom = False
    Me.edEt_lsstat.NTSOldValue = ""
    Me.edEt_lsstat.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edEt_lsstat.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edEt_lsstat.Properties.AutoHeight = False
    Me.edEt_lsstat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.edEt_lsstat.Properties.MaxLength = 65536
    Me.edEt_lsstat.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edEt_lsstat.Size = New System.Drawing.Size(63, 20)
    Me.edEt_lsstat.TabIndex = 729
    '
    'lbEt_lsind
    '
    Me.lbEt_lsind.AutoSize = True
    Me.lbEt_lsind.BackColor = System.Drawing.Color.Transparent
    Me.lbEt_lsind.Location = New System.Drawing.Point(8, 41)
    Me.lbEt_lsind.Name = "lbEt_lsind"
    Me.lbEt_lsind.NTSDbField = ""
    Me.lbEt_lsind.Size = New System.Drawing.Size(47, 13)
    Me.lbEt_lsind.TabIndex = 720
    Me.lbEt_lsind.Text = "Indirizzo"
    Me.lbEt_lsind.Tooltip = ""
    Me.lbEt_lsind.UseMnemonic = False
    '
    'edEt_lscap
    '
    Me.edEt_lscap.Cursor = System.Windows.Forms.Cursors.Default
    Me.edEt_lscap.Location = New System.Drawing.Point(115, 90)
    Me.edEt_lscap.Name = "edEt_lscap"
    Me.edEt_lscap.NTSDbField = ""
    Me.edEt_lscap.NTSForzaVisZoom = False
    Me.edEt_lscap.NTSOldValue = ""
    Me.edEt_lscap.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edEt_lscap.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edEt_lscap.Properties.AutoHeight = False
    Me.edEt_lscap.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.edEt_lscap.Properties.MaxLength = 65536
    Me.edEt_lscap.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edEt_lscap.Size = New System.Drawing.Size(63, 20)
    Me.edEt_lscap.TabIndex = 726
    '
    'edEt_lsprov
    '
    Me.edEt_lsprov.Cursor = System.Windows.Forms.Cursors.Default
    Me.edEt_lsprov.Location = New System.Drawing.Point(263, 90)
    Me.edEt_lsprov.Name = "edEt_lsprov"
    Me.edEt_lsprov.NTSDbField = ""
    Me.edEt_lsprov.NTSForzaVisZoom = False
    Me.edEt_lsprov.NTSOldValue = ""
    Me.edEt_lsprov.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edEt_lsprov.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edEt_lsprov.Properties.AutoHeight = False
    Me.edEt_lsprov.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.edEt_lsprov.Properties.MaxLength = 65536
    Me.edEt_lsprov.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edEt_lsprov.Size = New System.Drawing.Size(45, 20)
    Me.edEt_lsprov.TabIndex = 728
    '
    'lbEt_lsprov
    '
    Me.lbEt_lsprov.AutoSize = True
    Me.lbEt_lsprov.BackColor = System.Drawing.Color.Transparent
    Me.lbEt_lsprov.Location = New System.Drawing.Point(184, 93)
    Me.lbEt_lsprov.Name = "lbEt_lsprov"
    Me.lbEt_lsprov.NTSDbField = ""
    Me.lbEt_lsprov.Size = New System.Drawing.Size(50, 13)
    Me.lbEt_lsprov.TabIndex = 723
    Me.lbEt_lsprov.Text = "Provincia"
    Me.lbEt_lsprov.Tooltip = ""
    Me.lbEt_lsprov.UseMnemonic = False
    '
    'lbEt_lsdest
    '
    Me.lbEt_lsdest.AutoSize = True
    Me.lbEt_lsdest.BackColor = System.Drawing.Color.Transparent
    Me.lbEt_lsdest.Location = New System.Drawing.Point(462, 15)
    Me.lbEt_lsdest.Name = "lbEt_lsdest"
    Me.lbEt_lsdest.NTSDbField = ""
    Me.lbEt_lsdest.Size = New System.Drawing.Size(93, 13)
    Me.lbEt_lsdest.TabIndex = 719
    Me.lbEt_lsdest.Text = "Cod. destinazione"
    Me.lbEt_lsdest.Tooltip = ""
    Me.lbEt_lsdest.UseMnemonic = False
    '
    'edEt_lsdest
    '
    Me.edEt_lsdest.Cursor = System.Windows.Forms.Cursors.Default
    Me.edEt_lsdest.Location = New System.Drawing.Point(569, 12)
    Me.edEt_lsdest.Name = "edEt_lsdest"
    Me.edEt_lsdest.NTSDbField = ""
    Me.edEt_lsdest.NTSFormat = "0"
    Me.edEt_lsdest.NTSForzaVisZoom = False
    Me.edEt_lsdest.NTSOldValue = ""
    Me.edEt_lsdest.Properties.Appearance.Options.UseTextOptions = True
    Me.edEt_lsdest.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.edEt_lsdest.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edEt_lsdest.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edEt_lsdest.Properties.AutoHeight = False
    Me.edEt_lsdest.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.edEt_lsdest.Properties.MaxLength = 65536
    Me.edEt_lsdest.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edEt_lsdest.Size = New System.Drawing.Size(67, 20)
    Me.edEt_lsdest.TabIndex = 718
    '
    'lbEt_lsconto
    '
    Me.lbEt_lsconto.AutoSize = True
    Me.lbEt_lsconto.BackColor = System.Drawing.Color.Transparent
    Me.lbEt_lsconto.Location = New System.Drawing.Point(259, 15)
    Me.lbEt_lsconto.Name = "lbEt_lsconto"
    Me.lbEt_lsconto.NTSDbField = ""
    Me.lbEt_lsconto.Size = New System.Drawing.Size(66, 13)
    Me.lbEt_lsconto.TabIndex = 717
    Me.lbEt_lsconto.Text = "Cod. scarico"
    Me.lbEt_lsconto.Tooltip = ""
    Me.lbEt_lsconto.UseMnemonic = False
    '
    'edEt_lsconto
    '
    Me.edEt_lsconto.Cursor = System.Windows.Forms.Cursors.Default
    Me.edEt_lsconto.Location = New System.Drawing.Point(366, 12)
    Me.edEt_lsconto.Name = "edEt_lsconto"
    Me.edEt_lsconto.NTSDbField = ""
    Me.edEt_lsconto.NTSFormat = "0"
    Me.edEt_lsconto.NTSForzaVisZoom = False
    Me.edEt_lsconto.NTSOldValue = ""
    Me.edEt_lsconto.Properties.Appearance.Options.UseTextOptions = True
    Me.edEt_lsconto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.edEt_lsconto.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edEt_lsconto.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edEt_lsconto.Properties.AutoHeight = False
    Me.edEt_lsconto.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.edEt_lsconto.Properties.MaxLength = 65536
    Me.edEt_lsconto.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edEt_lsconto.Size = New System.Drawing.Size(90, 20)
    Me.edEt_lsconto.TabIndex = 716
    '
    'lbEt_lstipo
    '
    Me.lbEt_lstipo.AutoSize = True
    Me.lbEt_lstipo.BackColor = System.Drawing.Color.Transparent
    Me.lbEt_lstipo.Location = New System.Drawing.Point(8, 15)
    Me.lbEt_lstipo.Name = "lbEt_lstipo"
    Me.lbEt_lstipo.NTSDbField = ""
    Me.lbEt_lstipo.Size = New System.Drawing.Size(72, 13)
    Me.lbEt_lstipo.TabIndex = 715
    Me.lbEt_lstipo.Text = "Luogo scarico"
    Me.lbEt_lstipo.Tooltip = ""
    Me.lbEt_lstipo.UseMnemonic = False
    '
    'cbEt_lstipo
    '
    Me.cbEt_lstipo.Cursor = System.Windows.Forms.Cursors.Default
    Me.cbEt_lstipo.DataSource = Nothing
    Me.cbEt_lstipo.DisplayMember = ""
    Me.cbEt_lstipo.EditValue = ""
    Me.cbEt_lstipo.Location = New System.Drawing.Point(115, 12)
    Me.cbEt_lstipo.Name = "cbEt_lstipo"
    Me.cbEt_lstipo.NTSDbField = ""
    Me.cbEt_lstipo.Properties.Appearance.BackColor = System.Drawing.Color.White
    Me.cbEt_lstipo.Properties.Appearance.Options.UseBackColor = True
    Me.cbEt_lstipo.Properties.AutoHeight = False
    Me.cbEt_lstipo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.cbEt_lstipo.Properties.DropDownRows = 30
    Me.cbEt_lstipo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
    Me.cbEt_lstipo.SelectedValue = ""
    Me.cbEt_lstipo.Size = New System.Drawing.Size(140, 20)
    Me.cbEt_lstipo.TabIndex = 714
    Me.cbEt_lstipo.ValueMember = ""
    '
    'pnTop
    '
    Me.pnTop.AllowDrop = True
    Me.pnTop.Appearance.BackColor = System.Drawing.Color.Transparent
    Me.pnTop.Appearance.Options.UseBackColor = True
    Me.pnTop.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    Me.pnTop.Controls.Add(Me.lbXx_riferim)
    Me.pnTop.Controls.Add(Me.lbEt_vetttipo)
    Me.pnTop.Controls.Add(Me.edEt_vettalbo)
    Me.pnTop.Controls.Add(Me.lbriferim)
    Me.pnTop.Controls.Add(Me.lbEt_vettcod)
    Me.pnTop.Controls.Add(Me.cbEt_vetttipo)
    Me.pnTop.Controls.Add(Me.edEt_vettcod)
    Me.pnTop.Controls.Add(Me.lbXx_vettcod)
    Me.pnTop.Controls.Add(Me.lbEt_vettalbo)
    Me.pnTop.Cursor = System.Windows.Forms.Cursors.Default
    Me.pnTop.Dock = System.Windows.Forms.DockStyle.Top
    Me.pnTop.Location = New System.Drawing.Point(0, 0)
    Me.pnTop.Name = "pnTop"
    Me.pnTop.NTSActiveTrasparency = True
    Me.pnTop.Size = New System.Drawing.Size(661, 113)
    Me.pnTop.TabIndex = 36
    Me.pnTop.Text = "NtsPanel1"
    '
    'lbXx_riferim
    '
    Me.lbXx_riferim.BackColor = System.Drawing.Color.Transparent
    Me.lbXx_riferim.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.lbXx_riferim.Location = New System.Drawing.Point(118, 11)
    Me.lbXx_riferim.Name = "lbXx_riferim"
    Me.lbXx_riferim.NTSDbField = ""
    Me.lbXx_riferim.Size = New System.Drawing.Size(224, 20)
    Me.lbXx_riferim.TabIndex = 28
    Me.lbXx_riferim.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.lbXx_riferim.Tooltip = ""
    Me.lbXx_riferim.UseMnemonic = False
    '
    'lbEt_vetttipo
    '
    Me.lbEt_vetttipo.AutoSize = True
    Me.lbEt_vetttipo.BackColor = System.Drawing.Color.Transparent
    Me.lbEt_vetttipo.Location = New System.Drawing.Point(11, 37)
    Me.lbEt_vetttipo.Name = "lbEt_vetttipo"
    Me.lbEt_vetttipo.NTSDbField = ""
    Me.lbEt_vetttipo.Size = New System.Drawing.Size(43, 13)
    Me.lbEt_vetttipo.TabIndex = 30
    Me.lbEt_vetttipo.Text = "Vettore"
    Me.lbEt_vetttipo.Tooltip = ""
    Me.lbEt_vetttipo.UseMnemonic = False
    '
    'edEt_vettalbo
    '
    Me.edEt_vettalbo.Cursor = System.Windows.Forms.Cursors.Default
    Me.edEt_vettalbo.Location = New System.Drawing.Point(118, 81)
    Me.edEt_vettalbo.Name = "edEt_vettalbo"
    Me.edEt_vettalbo.NTSDbField = ""
    Me.edEt_vettalbo.NTSForzaVisZoom = False
    Me.edEt_vettalbo.NTSOldValue = ""
    Me.edEt_vettalbo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.edEt_vettalbo.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.edEt_vettalbo.Properties.AutoHeight = False
    Me.edEt_vettalbo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.edEt_vettalbo.Properties.MaxLength = 65536
    Me.edEt_vettalbo.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.edEt_vettalbo.Size = New System.Drawing.Size(521, 20)
  End Sub
#End Region


End Class
