Partial Class FRMMGTERM
    Inherits SytaVan.FRM__CHIL

    Private Sub InitializeComponentPart3()
        '
        'edSc4Da
        '
        Me.edSc4Da.Properties.Appearance.Options.UseTextOptions = True
        Me.edSc4Da.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edSc4Da.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edSc4Da.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edSc4Da.Properties.AutoHeight = False
        Me.edSc4Da.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edSc4Da.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edSc4Da.Size = New System.Drawing.Size(42, 20)
        Me.edSc4Da.TabIndex = 75
        '
        'lbPosSc4
        '
        Me.lbPosSc4.AutoSize = True
        Me.lbPosSc4.BackColor = System.Drawing.Color.Transparent
        Me.lbPosSc4.Location = New System.Drawing.Point(155, 270)
        Me.lbPosSc4.Name = "lbPosSc4"
        Me.lbPosSc4.NTSDbField = ""
        Me.lbPosSc4.Size = New System.Drawing.Size(51, 13)
        Me.lbPosSc4.TabIndex = 74
        Me.lbPosSc4.Text = "Posizione"
        Me.lbPosSc4.Tooltip = ""
        Me.lbPosSc4.UseMnemonic = False
        '
        'edPosSc4
        '
        Me.edPosSc4.Cursor = System.Windows.Forms.Cursors.Default
        Me.edPosSc4.EditValue = "1"
        Me.edPosSc4.Enabled = False
        Me.edPosSc4.Location = New System.Drawing.Point(210, 267)
        Me.edPosSc4.Name = "edPosSc4"
        Me.edPosSc4.NTSDbField = ""
        Me.edPosSc4.NTSFormat = "0"
        Me.edPosSc4.NTSForzaVisZoom = False
        Me.edPosSc4.NTSOldValue = "1"
        Me.edPosSc4.Properties.Appearance.Options.UseTextOptions = True
        Me.edPosSc4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edPosSc4.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edPosSc4.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edPosSc4.Properties.AutoHeight = False
        Me.edPosSc4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edPosSc4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edPosSc4.Size = New System.Drawing.Size(37, 20)
        Me.edPosSc4.TabIndex = 73
        '
        'ckSconto4
        '
        Me.ckSconto4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ckSconto4.Location = New System.Drawing.Point(20, 268)
        Me.ckSconto4.Name = "ckSconto4"
        Me.ckSconto4.NTSCheckValue = "S"
        Me.ckSconto4.NTSUnCheckValue = "N"
        Me.ckSconto4.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckSconto4.Properties.Appearance.Options.UseBackColor = True
        Me.ckSconto4.Properties.AutoHeight = False
        Me.ckSconto4.Properties.Caption = "Sconto 4"
        Me.ckSconto4.Size = New System.Drawing.Size(66, 19)
        Me.ckSconto4.TabIndex = 72
        '
        'lbNove
        '
        Me.lbNove.AutoSize = True
        Me.lbNove.BackColor = System.Drawing.Color.Transparent
        Me.lbNove.Location = New System.Drawing.Point(4, 270)
        Me.lbNove.Name = "lbNove"
        Me.lbNove.NTSDbField = ""
        Me.lbNove.Size = New System.Drawing.Size(17, 13)
        Me.lbNove.TabIndex = 71
        Me.lbNove.Text = "9."
        Me.lbNove.Tooltip = ""
        Me.lbNove.UseMnemonic = False
        '
        'lbDivSc3
        '
        Me.lbDivSc3.AutoSize = True
        Me.lbDivSc3.BackColor = System.Drawing.Color.Transparent
        Me.lbDivSc3.Location = New System.Drawing.Point(391, 247)
        Me.lbDivSc3.Name = "lbDivSc3"
        Me.lbDivSc3.NTSDbField = ""
        Me.lbDivSc3.Size = New System.Drawing.Size(51, 13)
        Me.lbDivSc3.TabIndex = 70
        Me.lbDivSc3.Text = "Dividi per"
        Me.lbDivSc3.Tooltip = ""
        Me.lbDivSc3.UseMnemonic = False
        '
        'edDivSc3
        '
        Me.edDivSc3.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDivSc3.EditValue = "1"
        Me.edDivSc3.Enabled = False
        Me.edDivSc3.Location = New System.Drawing.Point(444, 244)
        Me.edDivSc3.Name = "edDivSc3"
        Me.edDivSc3.NTSDbField = ""
        Me.edDivSc3.NTSFormat = "0"
        Me.edDivSc3.NTSForzaVisZoom = False
        Me.edDivSc3.NTSOldValue = "1"
        Me.edDivSc3.Properties.Appearance.Options.UseTextOptions = True
        Me.edDivSc3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edDivSc3.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDivSc3.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDivSc3.Properties.AutoHeight = False
        Me.edDivSc3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edDivSc3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDivSc3.Size = New System.Drawing.Size(47, 20)
        Me.edDivSc3.TabIndex = 69
        '
        'lbSc3A
        '
        Me.lbSc3A.AutoSize = True
        Me.lbSc3A.BackColor = System.Drawing.Color.Transparent
        Me.lbSc3A.Location = New System.Drawing.Point(326, 247)
        Me.lbSc3A.Name = "lbSc3A"
        Me.lbSc3A.NTSDbField = ""
        Me.lbSc3A.Size = New System.Drawing.Size(14, 13)
        Me.lbSc3A.TabIndex = 68
        Me.lbSc3A.Text = "A"
        Me.lbSc3A.Tooltip = ""
        Me.lbSc3A.UseMnemonic = False
        '
        'lbSc3Da
        '
        Me.lbSc3Da.AutoSize = True
        Me.lbSc3Da.BackColor = System.Drawing.Color.Transparent
        Me.lbSc3Da.Location = New System.Drawing.Point(253, 247)
        Me.lbSc3Da.Name = "lbSc3Da"
        Me.lbSc3Da.NTSDbField = ""
        Me.lbSc3Da.Size = New System.Drawing.Size(20, 13)
        Me.lbSc3Da.TabIndex = 67
        Me.lbSc3Da.Text = "Da"
        Me.lbSc3Da.Tooltip = ""
        Me.lbSc3Da.UseMnemonic = False
        '
        'edSc3A
        '
        Me.edSc3A.Cursor = System.Windows.Forms.Cursors.Default
        Me.edSc3A.EditValue = "9999"
        Me.edSc3A.Enabled = False
        Me.edSc3A.Location = New System.Drawing.Point(346, 244)
        Me.edSc3A.Name = "edSc3A"
        Me.edSc3A.NTSDbField = ""
        Me.edSc3A.NTSFormat = "0"
        Me.edSc3A.NTSForzaVisZoom = False
        Me.edSc3A.NTSOldValue = "9999"
        Me.edSc3A.Properties.Appearance.Options.UseTextOptions = True
        Me.edSc3A.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edSc3A.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edSc3A.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edSc3A.Properties.AutoHeight = False
        Me.edSc3A.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edSc3A.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edSc3A.Size = New System.Drawing.Size(38, 20)
        Me.edSc3A.TabIndex = 66
        '
        'edSc3Da
        '
        Me.edSc3Da.Cursor = System.Windows.Forms.Cursors.Default
        Me.edSc3Da.EditValue = "1"
        Me.edSc3Da.Enabled = False
        Me.edSc3Da.Location = New System.Drawing.Point(278, 244)
        Me.edSc3Da.Name = "edSc3Da"
        Me.edSc3Da.NTSDbField = ""
        Me.edSc3Da.NTSFormat = "0"
        Me.edSc3Da.NTSForzaVisZoom = False
        Me.edSc3Da.NTSOldValue = "1"
        Me.edSc3Da.Properties.Appearance.Options.UseTextOptions = True
        Me.edSc3Da.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edSc3Da.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edSc3Da.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edSc3Da.Properties.AutoHeight = False
        Me.edSc3Da.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edSc3Da.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edSc3Da.Size = New System.Drawing.Size(42, 20)
        Me.edSc3Da.TabIndex = 65
        '
        'lbPosSc3
        '
        Me.lbPosSc3.AutoSize = True
        Me.lbPosSc3.BackColor = System.Drawing.Color.Transparent
        Me.lbPosSc3.Location = New System.Drawing.Point(155, 247)
        Me.lbPosSc3.Name = "lbPosSc3"
        Me.lbPosSc3.NTSDbField = ""
        Me.lbPosSc3.Size = New System.Drawing.Size(51, 13)
        Me.lbPosSc3.TabIndex = 64
        Me.lbPosSc3.Text = "Posizione"
        Me.lbPosSc3.Tooltip = ""
        Me.lbPosSc3.UseMnemonic = False
        '
        'edPosSc3
        '
        Me.edPosSc3.Cursor = System.Windows.Forms.Cursors.Default
        Me.edPosSc3.EditValue = "1"
        Me.edPosSc3.Enabled = False
        Me.edPosSc3.Location = New System.Drawing.Point(210, 244)
        Me.edPosSc3.Name = "edPosSc3"
        Me.edPosSc3.NTSDbField = ""
        Me.edPosSc3.NTSFormat = "0"
        Me.edPosSc3.NTSForzaVisZoom = False
        Me.edPosSc3.NTSOldValue = "1"
        Me.edPosSc3.Properties.Appearance.Options.UseTextOptions = True
        Me.edPosSc3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edPosSc3.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edPosSc3.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edPosSc3.Properties.AutoHeight = False
        Me.edPosSc3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edPosSc3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edPosSc3.Size = New System.Drawing.Size(37, 20)
        Me.edPosSc3.TabIndex = 63
        '
        'ckSconto3
        '
        Me.ckSconto3.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckSconto3.Location = New System.Drawing.Point(20, 245)
        Me.ckSconto3.Name = "ckSconto3"
        Me.ckSconto3.NTSCheckValue = "S"
        Me.ckSconto3.NTSUnCheckValue = "N"
        Me.ckSconto3.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckSconto3.Properties.Appearance.Options.UseBackColor = True
        Me.ckSconto3.Properties.AutoHeight = False
        Me.ckSconto3.Properties.Caption = "Sconto 3"
        Me.ckSconto3.Size = New System.Drawing.Size(66, 19)
        Me.ckSconto3.TabIndex = 62
        '
        'lbOtto
        '
        Me.lbOtto.AutoSize = True
        Me.lbOtto.BackColor = System.Drawing.Color.Transparent
        Me.lbOtto.Location = New System.Drawing.Point(4, 247)
        Me.lbOtto.Name = "lbOtto"
        Me.lbOtto.NTSDbField = ""
        Me.lbOtto.Size = New System.Drawing.Size(17, 13)
        Me.lbOtto.TabIndex = 61
        Me.lbOtto.Text = "8."
        Me.lbOtto.Tooltip = ""
        Me.lbOtto.UseMnemonic = False
        '
        'lbDivSc2
        '
        Me.lbDivSc2.AutoSize = True
        Me.lbDivSc2.BackColor = System.Drawing.Color.Transparent
        Me.lbDivSc2.Location = New System.Drawing.Point(391, 225)
        Me.lbDivSc2.Name = "lbDivSc2"
        Me.lbDivSc2.NTSDbField = ""
        Me.lbDivSc2.Size = New System.Drawing.Size(51, 13)
        Me.lbDivSc2.TabIndex = 60
        Me.lbDivSc2.Text = "Dividi per"
        Me.lbDivSc2.Tooltip = ""
        Me.lbDivSc2.UseMnemonic = False
        '
        'edDivSc2
        '
        Me.edDivSc2.AllowDrop = True
        Me.edDivSc2.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDivSc2.EditValue = "1"
        Me.edDivSc2.Enabled = False
        Me.edDivSc2.Location = New System.Drawing.Point(444, 222)
        Me.edDivSc2.Name = "edDivSc2"
        Me.edDivSc2.NTSDbField = ""
        Me.edDivSc2.NTSFormat = "0"
        Me.edDivSc2.NTSForzaVisZoom = False
        Me.edDivSc2.NTSOldValue = "1"
        Me.edDivSc2.Properties.Appearance.Options.UseTextOptions = True
        Me.edDivSc2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edDivSc2.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDivSc2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDivSc2.Properties.AutoHeight = False
        Me.edDivSc2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edDivSc2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDivSc2.Size = New System.Drawing.Size(47, 20)
        Me.edDivSc2.TabIndex = 59
        '
        'lbSc2A
        '
        Me.lbSc2A.AutoSize = True
        Me.lbSc2A.BackColor = System.Drawing.Color.Transparent
        Me.lbSc2A.Location = New System.Drawing.Point(326, 225)
        Me.lbSc2A.Name = "lbSc2A"
        Me.lbSc2A.NTSDbField = ""
        Me.lbSc2A.Size = New System.Drawing.Size(14, 13)
        Me.lbSc2A.TabIndex = 58
        Me.lbSc2A.Text = "A"
        Me.lbSc2A.Tooltip = ""
        Me.lbSc2A.UseMnemonic = False
        '
        'lbSc2Da
        '
        Me.lbSc2Da.AutoSize = True
        Me.lbSc2Da.BackColor = System.Drawing.Color.Transparent
        Me.lbSc2Da.Location = New System.Drawing.Point(253, 225)
        Me.lbSc2Da.Name = "lbSc2Da"
        Me.lbSc2Da.NTSDbField = ""
        Me.lbSc2Da.Size = New System.Drawing.Size(20, 13)
        Me.lbSc2Da.TabIndex = 57
        Me.lbSc2Da.Text = "Da"
        Me.lbSc2Da.Tooltip = ""
        Me.lbSc2Da.UseMnemonic = False
        '
        'edSc2A
        '
        Me.edSc2A.Cursor = System.Windows.Forms.Cursors.Default
        Me.edSc2A.EditValue = "9999"
        Me.edSc2A.Enabled = False
        Me.edSc2A.Location = New System.Drawing.Point(346, 222)
        Me.edSc2A.Name = "edSc2A"
        Me.edSc2A.NTSDbField = ""
        Me.edSc2A.NTSFormat = "0"
        Me.edSc2A.NTSForzaVisZoom = False
        Me.edSc2A.NTSOldValue = "9999"
        Me.edSc2A.Properties.Appearance.Options.UseTextOptions = True
        Me.edSc2A.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edSc2A.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edSc2A.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edSc2A.Properties.AutoHeight = False
        Me.edSc2A.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edSc2A.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edSc2A.Size = New System.Drawing.Size(38, 20)
        Me.edSc2A.TabIndex = 56
        '
        'edSc2Da
        '
        Me.edSc2Da.Cursor = System.Windows.Forms.Cursors.Default
        Me.edSc2Da.EditValue = "1"
        Me.edSc2Da.Enabled = False
        Me.edSc2Da.Location = New System.Drawing.Point(278, 222)
        Me.edSc2Da.Name = "edSc2Da"
        Me.edSc2Da.NTSDbField = ""
        Me.edSc2Da.NTSFormat = "0"
        Me.edSc2Da.NTSForzaVisZoom = False
        Me.edSc2Da.NTSOldValue = "1"
        Me.edSc2Da.Properties.Appearance.Options.UseTextOptions = True
        Me.edSc2Da.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edSc2Da.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edSc2Da.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edSc2Da.Properties.AutoHeight = False
        Me.edSc2Da.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edSc2Da.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edSc2Da.Size = New System.Drawing.Size(42, 20)
        Me.edSc2Da.TabIndex = 55
        '
        'lbPosSc2
        '
        Me.lbPosSc2.AutoSize = True
        Me.lbPosSc2.BackColor = System.Drawing.Color.Transparent
        Me.lbPosSc2.Location = New System.Drawing.Point(155, 225)
        Me.lbPosSc2.Name = "lbPosSc2"
        Me.lbPosSc2.NTSDbField = ""
        Me.lbPosSc2.Size = New System.Drawing.Size(51, 13)
        Me.lbPosSc2.TabIndex = 54
        Me.lbPosSc2.Text = "Posizione"
        Me.lbPosSc2.Tooltip = ""
        Me.lbPosSc2.UseMnemonic = False
        '
        'edPosSc2
        '
        Me.edPosSc2.Cursor = System.Windows.Forms.Cursors.Default
        Me.edPosSc2.EditValue = "1"
        Me.edPosSc2.Enabled = False
        Me.edPosSc2.Location = New System.Drawing.Point(210, 222)
        Me.edPosSc2.Name = "edPosSc2"
        Me.edPosSc2.NTSDbField = ""
        Me.edPosSc2.NTSFormat = "0"
        Me.edPosSc2.NTSForzaVisZoom = False
        Me.edPosSc2.NTSOldValue = "1"
        Me.edPosSc2.Properties.Appearance.Options.UseTextOptions = True
        Me.edPosSc2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edPosSc2.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edPosSc2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edPosSc2.Properties.AutoHeight = False
        Me.edPosSc2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edPosSc2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edPosSc2.Size = New System.Drawing.Size(37, 20)
        Me.edPosSc2.TabIndex = 53
        '
        'ckSconto2
        '
        Me.ckSconto2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckSconto2.Location = New System.Drawing.Point(20, 223)
        Me.ckSconto2.Name = "ckSconto2"
        Me.ckSconto2.NTSCheckValue = "S"
        Me.ckSconto2.NTSUnCheckValue = "N"
        Me.ckSconto2.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckSconto2.Properties.Appearance.Options.UseBackColor = True
        Me.ckSconto2.Properties.AutoHeight = False
        Me.ckSconto2.Properties.Caption = "Sconto 2"
        Me.ckSconto2.Size = New System.Drawing.Size(66, 19)
        Me.ckSconto2.TabIndex = 52
        '
        'lbSette
        '
        Me.lbSette.AutoSize = True
        Me.lbSette.BackColor = System.Drawing.Color.Transparent
        Me.lbSette.Location = New System.Drawing.Point(4, 225)
        Me.lbSette.Name = "lbSette"
        Me.lbSette.NTSDbField = ""
        Me.lbSette.Size = New System.Drawing.Size(17, 13)
        Me.lbSette.TabIndex = 51
        Me.lbSette.Text = "7."
        Me.lbSette.Tooltip = ""
        Me.lbSette.UseMnemonic = False
        '
        'lbDivSc1
        '
        Me.lbDivSc1.AutoSize = True
        Me.lbDivSc1.BackColor = System.Drawing.Color.Transparent
        Me.lbDivSc1.Location = New System.Drawing.Point(391, 202)
        Me.lbDivSc1.Name = "lbDivSc1"
        Me.lbDivSc1.NTSDbField = ""
        Me.lbDivSc1.Size = New System.Drawing.Size(51, 13)
        Me.lbDivSc1.TabIndex = 50
        Me.lbDivSc1.Text = "Dividi per"
        Me.lbDivSc1.Tooltip = ""
        Me.lbDivSc1.UseMnemonic = False
        '
        'edDivSc1
        '
        Me.edDivSc1.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDivSc1.EditValue = "1"
        Me.edDivSc1.Enabled = False
        Me.edDivSc1.Location = New System.Drawing.Point(444, 199)
        Me.edDivSc1.Name = "edDivSc1"
        Me.edDivSc1.NTSDbField = ""
        Me.edDivSc1.NTSFormat = "0"
        Me.edDivSc1.NTSForzaVisZoom = False
        Me.edDivSc1.NTSOldValue = "1"
        Me.edDivSc1.Properties.Appearance.Options.UseTextOptions = True
        Me.edDivSc1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edDivSc1.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDivSc1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDivSc1.Properties.AutoHeight = False
        Me.edDivSc1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edDivSc1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDivSc1.Size = New System.Drawing.Size(47, 20)
        Me.edDivSc1.TabIndex = 49
        '
        'lbSc1A
        '
        Me.lbSc1A.AutoSize = True
        Me.lbSc1A.BackColor = System.Drawing.Color.Transparent
        Me.lbSc1A.Location = New System.Drawing.Point(326, 202)
        Me.lbSc1A.Name = "lbSc1A"
        Me.lbSc1A.NTSDbField = ""
        Me.lbSc1A.Size = New System.Drawing.Size(14, 13)
        Me.lbSc1A.TabIndex = 48
        Me.lbSc1A.Text = "A"
        Me.lbSc1A.Tooltip = ""
        Me.lbSc1A.UseMnemonic = False
        '
        'lbSc1Da
        '
        Me.lbSc1Da.AutoSize = True
        Me.lbSc1Da.BackColor = System.Drawing.Color.Transparent
        Me.lbSc1Da.Location = New System.Drawing.Point(253, 202)
        Me.lbSc1Da.Name = "lbSc1Da"
        Me.lbSc1Da.NTSDbField = ""
        Me.lbSc1Da.Size = New System.Drawing.Size(20, 13)
        Me.lbSc1Da.TabIndex = 47
        Me.lbSc1Da.Text = "Da"
        Me.lbSc1Da.Tooltip = ""
        Me.lbSc1Da.UseMnemonic = False
        '
        'edSc1A
        '
        Me.edSc1A.Cursor = System.Windows.Forms.Cursors.Default
        Me.edSc1A.EditValue = "9999"
        Me.edSc1A.Enabled = False
        Me.edSc1A.Location = New System.Drawing.Point(346, 199)
        Me.edSc1A.Name = "edSc1A"
        Me.edSc1A.NTSDbField = ""
        Me.edSc1A.NTSFormat = "0"
        Me.edSc1A.NTSForzaVisZoom = False
        Me.edSc1A.NTSOldValue = "9999"
        Me.edSc1A.Properties.Appearance.Options.UseTextOptions = True
        Me.edSc1A.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edSc1A.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edSc1A.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edSc1A.Properties.AutoHeight = False
        Me.edSc1A.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edSc1A.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edSc1A.Size = New System.Drawing.Size(38, 20)
        Me.edSc1A.TabIndex = 46
        '
        'edSc1Da
        '
        Me.edSc1Da.Cursor = System.Windows.Forms.Cursors.Default
        Me.edSc1Da.EditValue = "1"
        Me.edSc1Da.Enabled = False
        Me.edSc1Da.Location = New System.Drawing.Point(278, 199)
        Me.edSc1Da.Name = "edSc1Da"
        Me.edSc1Da.NTSDbField = ""
        Me.edSc1Da.NTSFormat = "0"
        Me.edSc1Da.NTSForzaVisZoom = False
        Me.edSc1Da.NTSOldValue = "1"
        Me.edSc1Da.Properties.Appearance.Options.UseTextOptions = True
        Me.edSc1Da.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edSc1Da.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edSc1Da.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edSc1Da.Properties.AutoHeight = False
        Me.edSc1Da.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edSc1Da.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edSc1Da.Size = New System.Drawing.Size(42, 20)
        Me.edSc1Da.TabIndex = 45
        '
        'lbPosSc1
        '
        Me.lbPosSc1.AutoSize = True
        Me.lbPosSc1.BackColor = System.Drawing.Color.Transparent
        Me.lbPosSc1.Location = New System.Drawing.Point(155, 202)
        Me.lbPosSc1.Name = "lbPosSc1"
        Me.lbPosSc1.NTSDbField = ""
        Me.lbPosSc1.Size = New System.Drawing.Size(51, 13)
        Me.lbPosSc1.TabIndex = 44
        Me.lbPosSc1.Text = "Posizione"
        Me.lbPosSc1.Tooltip = ""
        Me.lbPosSc1.UseMnemonic = False
        '
        'edPosSc1
        '
        Me.edPosSc1.Cursor = System.Windows.Forms.Cursors.Default
        Me.edPosSc1.EditValue = "1"
        Me.edPosSc1.Enabled = False
        Me.edPosSc1.Location = New System.Drawing.Point(210, 199)
        Me.edPosSc1.Name = "edPosSc1"
        Me.edPosSc1.NTSDbField = ""
        Me.edPosSc1.NTSFormat = "0"
        Me.edPosSc1.NTSForzaVisZoom = False
        Me.edPosSc1.NTSOldValue = "1"
        Me.edPosSc1.Properties.Appearance.Options.UseTextOptions = True
        Me.edPosSc1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edPosSc1.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edPosSc1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edPosSc1.Properties.AutoHeight = False
        Me.edPosSc1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edPosSc1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edPosSc1.Size = New System.Drawing.Size(37, 20)
        Me.edPosSc1.TabIndex = 43
        '
        'ckSconto1
        '
        Me.ckSconto1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckSconto1.Location = New System.Drawing.Point(20, 200)
        Me.ckSconto1.Name = "ckSconto1"
        Me.ckSconto1.NTSCheckValue = "S"
        Me.ckSconto1.NTSUnCheckValue = "N"
        Me.ckSconto1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckSconto1.Properties.Appearance.Options.UseBackColor = True
        Me.ckSconto1.Properties.AutoHeight = False
        Me.ckSconto1.Properties.Caption = "Sconto 1"
        Me.ckSconto1.Size = New System.Drawing.Size(66, 19)
        Me.ckSconto1.TabIndex = 42
        '
        'lbSei
        '
        Me.lbSei.AutoSize = True
        Me.lbSei.BackColor = System.Drawing.Color.Transparent
        Me.lbSei.Location = New System.Drawing.Point(4, 202)
        Me.lbSei.Name = "lbSei"
        Me.lbSei.NTSDbField = ""
        Me.lbSei.Size = New System.Drawing.Size(17, 13)
        Me.lbSei.TabIndex = 41
        Me.lbSei.Text = "6."
        Me.lbSei.Tooltip = ""
        Me.lbSei.UseMnemonic = False
        '
        'lbDivPrezzo
        '
        Me.lbDivPrezzo.AutoSize = True
        Me.lbDivPrezzo.BackColor = System.Drawing.Color.Transparent
        Me.lbDivPrezzo.Location = New System.Drawing.Point(391, 179)
        Me.lbDivPrezzo.Name = "lbDivPrezzo"
        Me.lbDivPrezzo.NTSDbField = ""
        Me.lbDivPrezzo.Size = New System.Drawing.Size(51, 13)
        Me.lbDivPrezzo.TabIndex = 40
        Me.lbDivPrezzo.Text = "Dividi per"
        Me.lbDivPrezzo.Tooltip = ""
        Me.lbDivPrezzo.UseMnemonic = False
        '
        'lbDivQuant
        '
        Me.lbDivQuant.AutoSize = True
        Me.lbDivQuant.BackColor = System.Drawing.Color.Transparent
        Me.lbDivQuant.Location = New System.Drawing.Point(391, 156)
        Me.lbDivQuant.Name = "lbDivQuant"
        Me.lbDivQuant.NTSDbField = ""
        Me.lbDivQuant.Size = New System.Drawing.Size(51, 13)
        Me.lbDivQuant.TabIndex = 39
        Me.lbDivQuant.Text = "Dividi per"
        Me.lbDivQuant.Tooltip = ""
        Me.lbDivQuant.UseMnemonic = False
        '
        'edDivPrezzo
        '
        Me.edDivPrezzo.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDivPrezzo.EditValue = "1"
        Me.edDivPrezzo.Enabled = False
        Me.edDivPrezzo.Location = New System.Drawing.Point(444, 176)
        Me.edDivPrezzo.Name = "edDivPrezzo"
        Me.edDivPrezzo.NTSDbField = ""
        Me.edDivPrezzo.NTSFormat = "0"
        Me.edDivPrezzo.NTSForzaVisZoom = False
        Me.edDivPrezzo.NTSOldValue = "1"
        Me.edDivPrezzo.Properties.Appearance.Options.UseTextOptions = True
        Me.edDivPrezzo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edDivPrezzo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDivPrezzo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDivPrezzo.Properties.AutoHeight = False
        Me.edDivPrezzo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edDivPrezzo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDivPrezzo.Size = New System.Drawing.Size(47, 20)
        Me.edDivPrezzo.TabIndex = 38
        '
        'edDivQuant
        '
        Me.edDivQuant.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDivQuant.EditValue = "1"
        Me.edDivQuant.Location = New System.Drawing.Point(444, 153)
        Me.edDivQuant.Name = "edDivQuant"
        Me.edDivQuant.NTSDbField = ""
        Me.edDivQuant.NTSFormat = "0"
        Me.edDivQuant.NTSForzaVisZoom = False
        Me.edDivQuant.NTSOldValue = "1"
        Me.edDivQuant.Properties.Appearance.Options.UseTextOptions = True
        Me.edDivQuant.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edDivQuant.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDivQuant.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDivQuant.Properties.AutoHeight = False
        Me.edDivQuant.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edDivQuant.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDivQuant.Size = New System.Drawing.Size(47, 20)
        Me.edDivQuant.TabIndex = 37
        '
        'lbPreA
        '
        Me.lbPreA.AutoSize = True
        Me.lbPreA.BackColor = System.Drawing.Color.Transparent
        Me.lbPreA.Location = New System.Drawing.Point(326, 179)
        Me.lbPreA.Name = "lbPreA"
        Me.lbPreA.NTSDbField = ""
        Me.lbPreA.Size = New System.Drawing.Size(14, 13)
        Me.lbPreA.TabIndex = 36
        Me.lbPreA.Text = "A"
        Me.lbPreA.Tooltip = ""
        Me.lbPreA.UseMnemonic = False
        '
        'lbPreDa
        '
        Me.lbPreDa.AutoSize = True
        Me.lbPreDa.BackColor = System.Drawing.Color.Transparent
        Me.lbPreDa.Location = New System.Drawing.Point(253, 179)
        Me.lbPreDa.Name = "lbPreDa"
        Me.lbPreDa.NTSDbField = ""
        Me.lbPreDa.Size = New System.Drawing.Size(20, 13)
        Me.lbPreDa.TabIndex = 35
        Me.lbPreDa.Text = "Da"
        Me.lbPreDa.Tooltip = ""
        Me.lbPreDa.UseMnemonic = False
        '
        'edPreA
        '
        Me.edPreA.Cursor = System.Windows.Forms.Cursors.Default
        Me.edPreA.EditValue = "9999"
        Me.edPreA.Enabled = False
        Me.edPreA.Location = New System.Drawing.Point(346, 176)
        Me.edPreA.Name = "edPreA"
        Me.edPreA.NTSDbField = ""
        Me.edPreA.NTSFormat = "0"
        Me.edPreA.NTSForzaVisZoom = False
        Me.edPreA.NTSOldValue = "9999"
        Me.edPreA.Properties.Appearance.Options.UseTextOptions = True
        Me.edPreA.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edPreA.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edPreA.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edPreA.Properties.AutoHeight = False
        Me.edPreA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edPreA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edPreA.Size = New System.Drawing.Size(38, 20)
        Me.edPreA.TabIndex = 34
        '
        'edPreDa
        '
        Me.edPreDa.Cursor = System.Windows.Forms.Cursors.Default
        Me.edPreDa.EditValue = "1"
        Me.edPreDa.Enabled = False
        Me.edPreDa.Location = New System.Drawing.Point(278, 176)
        Me.edPreDa.Name = "edPreDa"
        Me.edPreDa.NTSDbField = ""
        Me.edPreDa.NTSFormat = "0"
        Me.edPreDa.NTSForzaVisZoom = False
        Me.edPreDa.NTSOldValue = "1"
        Me.edPreDa.Properties.Appearance.Options.UseTextOptions = True
        Me.edPreDa.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edPreDa.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edPreDa.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edPreDa.Properties.AutoHeight = False
        Me.edPreDa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edPreDa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edPreDa.Size = New System.Drawing.Size(42, 20)
        Me.edPreDa.TabIndex = 33
        '
        'lbQuantA
        '
        Me.lbQuantA.AutoSize = True
        Me.lbQuantA.BackColor = System.Drawing.Color.Transparent
        Me.lbQuantA.Location = New System.Drawing.Point(326, 156)
        Me.lbQuantA.Name = "lbQuantA"
        Me.lbQuantA.NTSDbField = ""
        Me.lbQuantA.Size = New System.Drawing.Size(14, 13)
        Me.lbQuantA.TabIndex = 32
        Me.lbQuantA.Text = "A"
        Me.lbQuantA.Tooltip = ""
        Me.lbQuantA.UseMnemonic = False
        '
        'lbQuantDa
        '
        Me.lbQuantDa.AutoSize = True
        Me.lbQuantDa.BackColor = System.Drawing.Color.Transparent
        Me.lbQuantDa.Location = New System.Drawing.Point(253, 156)
        Me.lbQuantDa.Name = "lbQuantDa"
        Me.lbQuantDa.NTSDbField = ""
    End Sub

End Class
