#Region "Imports"

Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports SytaVan.CLN__STD
Imports DevExpress.XtraTab
Imports DevExpress.XtraEditors.Controls
Imports SytaVan.BENform

#End Region

Partial Public Class FRMMGTERM_F
	Inherits FRM__CHIL

	Private Sub InitializeComponentPart2()

		'
		'edDesintA
		'
		Me.edDesintA.TabIndex = 106

		'
		'edDesintDa
		'
		Me.edDesintDa.Cursor = System.Windows.Forms.Cursors.Default
		Me.edDesintDa.EditValue = "1"
		Me.edDesintDa.Location = New System.Drawing.Point(278, 82)
		Me.edDesintDa.Name = "edDesintDa"
		Me.edDesintDa.NTSDbField = ""
		Me.edDesintDa.NTSFormat = "0"
		Me.edDesintDa.NTSForzaVisZoom = False
		Me.edDesintDa.NTSOldValue = "1"
		Me.edDesintDa.Properties.Appearance.Options.UseTextOptions = True
		Me.edDesintDa.Properties.Appearance.TextOptions.HAlignment = Global.DevExpress.Utils.HorzAlignment.Far
		Me.edDesintDa.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
		Me.edDesintDa.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.edDesintDa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
		Me.edDesintDa.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.edDesintDa.Size = New System.Drawing.Size(42, 20)
		Me.edDesintDa.TabIndex = 105

		'
		'lbPosDesint
		'
		Me.lbPosDesint.AutoSize = True
		Me.lbPosDesint.BackColor = System.Drawing.Color.Transparent
		Me.lbPosDesint.Location = New System.Drawing.Point(155, 85)
		Me.lbPosDesint.Name = "lbPosDesint"
		Me.lbPosDesint.NTSDbField = ""
		Me.lbPosDesint.Size = New System.Drawing.Size(51, 13)
		Me.lbPosDesint.TabIndex = 104
		Me.lbPosDesint.Text = "Posizione"
		Me.lbPosDesint.Tooltip = ""
		Me.lbPosDesint.UseMnemonic = False

		'
		'edPosDesint
		'
		Me.edPosDesint.Cursor = System.Windows.Forms.Cursors.Default
		Me.edPosDesint.EditValue = "1"
		Me.edPosDesint.Enabled = False
		Me.edPosDesint.Location = New System.Drawing.Point(210, 82)
		Me.edPosDesint.Name = "edPosDesint"
		Me.edPosDesint.NTSDbField = ""
		Me.edPosDesint.NTSFormat = "0"
		Me.edPosDesint.NTSForzaVisZoom = False
		Me.edPosDesint.NTSOldValue = "1"
		Me.edPosDesint.Properties.Appearance.Options.UseTextOptions = True
		Me.edPosDesint.Properties.Appearance.TextOptions.HAlignment = Global.DevExpress.Utils.HorzAlignment.Far
		Me.edPosDesint.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
		Me.edPosDesint.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.edPosDesint.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
		Me.edPosDesint.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.edPosDesint.Size = New System.Drawing.Size(37, 20)
		Me.edPosDesint.TabIndex = 103

		'
		'ckDesint
		'
		Me.ckDesint.Cursor = System.Windows.Forms.Cursors.Default
		Me.ckDesint.Location = New System.Drawing.Point(20, 83)
		Me.ckDesint.Name = "ckDesint"
		Me.ckDesint.NTSCheckValue = "S"
		Me.ckDesint.NTSUnCheckValue = "N"
		Me.ckDesint.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
		Me.ckDesint.Properties.Appearance.Options.UseBackColor = True
		Me.ckDesint.Properties.Caption = "Descrizione interna"
		Me.ckDesint.Size = New System.Drawing.Size(121, 19)
		Me.ckDesint.TabIndex = 102

		'
		'lbTre
		'
		Me.lbTre.AutoSize = True
		Me.lbTre.BackColor = System.Drawing.Color.Transparent
		Me.lbTre.Location = New System.Drawing.Point(4, 85)
		Me.lbTre.Name = "lbTre"
		Me.lbTre.NTSDbField = ""
		Me.lbTre.Size = New System.Drawing.Size(17, 13)
		Me.lbTre.TabIndex = 101
		Me.lbTre.Text = "3."
		Me.lbTre.Tooltip = ""
		Me.lbTre.UseMnemonic = False

		'
		'lbDivSc2
		'
		Me.lbDivSc2.AutoSize = True
		Me.lbDivSc2.BackColor = System.Drawing.Color.Transparent
		Me.lbDivSc2.Location = New System.Drawing.Point(391, 165)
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
		Me.edDivSc2.Location = New System.Drawing.Point(444, 162)
		Me.edDivSc2.Name = "edDivSc2"
		Me.edDivSc2.NTSDbField = ""
		Me.edDivSc2.NTSFormat = "0"
		Me.edDivSc2.NTSForzaVisZoom = False
		Me.edDivSc2.NTSOldValue = "1"
		Me.edDivSc2.Properties.Appearance.Options.UseTextOptions = True
		Me.edDivSc2.Properties.Appearance.TextOptions.HAlignment = Global.DevExpress.Utils.HorzAlignment.Far
		Me.edDivSc2.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
		Me.edDivSc2.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.edDivSc2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
		Me.edDivSc2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.edDivSc2.Size = New System.Drawing.Size(47, 20)
		Me.edDivSc2.TabIndex = 59

		'
		'lbSc2A
		'
		Me.lbSc2A.AutoSize = True
		Me.lbSc2A.BackColor = System.Drawing.Color.Transparent
		Me.lbSc2A.Location = New System.Drawing.Point(326, 165)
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
		Me.lbSc2Da.Location = New System.Drawing.Point(253, 165)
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
		Me.edSc2A.Location = New System.Drawing.Point(346, 162)
		Me.edSc2A.Name = "edSc2A"
		Me.edSc2A.NTSDbField = ""
		Me.edSc2A.NTSFormat = "0"
		Me.edSc2A.NTSForzaVisZoom = False
		Me.edSc2A.NTSOldValue = "9999"
		Me.edSc2A.Properties.Appearance.Options.UseTextOptions = True
		Me.edSc2A.Properties.Appearance.TextOptions.HAlignment = Global.DevExpress.Utils.HorzAlignment.Far
		Me.edSc2A.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
		Me.edSc2A.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.edSc2A.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
		Me.edSc2A.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.edSc2A.Size = New System.Drawing.Size(38, 20)
		Me.edSc2A.TabIndex = 56

		'
		'edSc2Da
		'
		Me.edSc2Da.Cursor = System.Windows.Forms.Cursors.Default
		Me.edSc2Da.EditValue = "1"
		Me.edSc2Da.Enabled = False
		Me.edSc2Da.Location = New System.Drawing.Point(278, 162)
		Me.edSc2Da.Name = "edSc2Da"
		Me.edSc2Da.NTSDbField = ""
		Me.edSc2Da.NTSFormat = "0"
		Me.edSc2Da.NTSForzaVisZoom = False
		Me.edSc2Da.NTSOldValue = "1"
		Me.edSc2Da.Properties.Appearance.Options.UseTextOptions = True
		Me.edSc2Da.Properties.Appearance.TextOptions.HAlignment = Global.DevExpress.Utils.HorzAlignment.Far
		Me.edSc2Da.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
		Me.edSc2Da.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.edSc2Da.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
		Me.edSc2Da.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.edSc2Da.Size = New System.Drawing.Size(42, 20)
		Me.edSc2Da.TabIndex = 55

		'
		'lbPosSc2
		'
		Me.lbPosSc2.AutoSize = True
		Me.lbPosSc2.BackColor = System.Drawing.Color.Transparent
		Me.lbPosSc2.Location = New System.Drawing.Point(155, 165)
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
		Me.edPosSc2.Location = New System.Drawing.Point(210, 162)
		Me.edPosSc2.Name = "edPosSc2"
		Me.edPosSc2.NTSDbField = ""
		Me.edPosSc2.NTSFormat = "0"
		Me.edPosSc2.NTSForzaVisZoom = False
		Me.edPosSc2.NTSOldValue = "1"
		Me.edPosSc2.Properties.Appearance.Options.UseTextOptions = True
		Me.edPosSc2.Properties.Appearance.TextOptions.HAlignment = Global.DevExpress.Utils.HorzAlignment.Far
		Me.edPosSc2.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
		Me.edPosSc2.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.edPosSc2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
		Me.edPosSc2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.edPosSc2.Size = New System.Drawing.Size(37, 20)
		Me.edPosSc2.TabIndex = 53

		'
		'ckSconto2
		'
		Me.ckSconto2.Cursor = System.Windows.Forms.Cursors.Default
		Me.ckSconto2.Location = New System.Drawing.Point(20, 163)
		Me.ckSconto2.Name = "ckSconto2"
		Me.ckSconto2.NTSCheckValue = "S"
		Me.ckSconto2.NTSUnCheckValue = "N"
		Me.ckSconto2.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
		Me.ckSconto2.Properties.Appearance.Options.UseBackColor = True
		Me.ckSconto2.Properties.Caption = "Sconto 2"
		Me.ckSconto2.Size = New System.Drawing.Size(66, 19)
		Me.ckSconto2.TabIndex = 52

		'
		'lbSette
		'
		Me.lbSette.AutoSize = True
		Me.lbSette.BackColor = System.Drawing.Color.Transparent
		Me.lbSette.Location = New System.Drawing.Point(4, 165)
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
		Me.lbDivSc1.Location = New System.Drawing.Point(391, 145)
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
		Me.edDivSc1.Location = New System.Drawing.Point(444, 142)
		Me.edDivSc1.Name = "edDivSc1"
		Me.edDivSc1.NTSDbField = ""
		Me.edDivSc1.NTSFormat = "0"
		Me.edDivSc1.NTSForzaVisZoom = False
		Me.edDivSc1.NTSOldValue = "1"
		Me.edDivSc1.Properties.Appearance.Options.UseTextOptions = True
		Me.edDivSc1.Properties.Appearance.TextOptions.HAlignment = Global.DevExpress.Utils.HorzAlignment.Far
		Me.edDivSc1.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
		Me.edDivSc1.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.edDivSc1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
		Me.edDivSc1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.edDivSc1.Size = New System.Drawing.Size(47, 20)
		Me.edDivSc1.TabIndex = 49

		'
		'lbSc1A
		'
		Me.lbSc1A.AutoSize = True
		Me.lbSc1A.BackColor = System.Drawing.Color.Transparent
		Me.lbSc1A.Location = New System.Drawing.Point(326, 145)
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
		Me.lbSc1Da.Location = New System.Drawing.Point(253, 145)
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
		Me.edSc1A.Location = New System.Drawing.Point(346, 142)
		Me.edSc1A.Name = "edSc1A"
		Me.edSc1A.NTSDbField = ""
		Me.edSc1A.NTSFormat = "0"
		Me.edSc1A.NTSForzaVisZoom = False
		Me.edSc1A.NTSOldValue = "9999"
		Me.edSc1A.Properties.Appearance.Options.UseTextOptions = True
		Me.edSc1A.Properties.Appearance.TextOptions.HAlignment = Global.DevExpress.Utils.HorzAlignment.Far
		Me.edSc1A.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
		Me.edSc1A.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.edSc1A.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
		Me.edSc1A.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.edSc1A.Size = New System.Drawing.Size(38, 20)
		Me.edSc1A.TabIndex = 46

		'
		'edSc1Da
		'
		Me.edSc1Da.Cursor = System.Windows.Forms.Cursors.Default
		Me.edSc1Da.EditValue = "1"
		Me.edSc1Da.Enabled = False
		Me.edSc1Da.Location = New System.Drawing.Point(278, 142)
		Me.edSc1Da.Name = "edSc1Da"
		Me.edSc1Da.NTSDbField = ""
		Me.edSc1Da.NTSFormat = "0"
		Me.edSc1Da.NTSForzaVisZoom = False
		Me.edSc1Da.NTSOldValue = "1"
		Me.edSc1Da.Properties.Appearance.Options.UseTextOptions = True
		Me.edSc1Da.Properties.Appearance.TextOptions.HAlignment = Global.DevExpress.Utils.HorzAlignment.Far
		Me.edSc1Da.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
		Me.edSc1Da.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.edSc1Da.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
		Me.edSc1Da.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.edSc1Da.Size = New System.Drawing.Size(42, 20)
		Me.edSc1Da.TabIndex = 45

		'
		'lbPosSc1
		'
		Me.lbPosSc1.AutoSize = True
		Me.lbPosSc1.BackColor = System.Drawing.Color.Transparent
		Me.lbPosSc1.Location = New System.Drawing.Point(155, 145)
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
		Me.edPosSc1.Location = New System.Drawing.Point(210, 142)
		Me.edPosSc1.Name = "edPosSc1"
		Me.edPosSc1.NTSDbField = ""
		Me.edPosSc1.NTSFormat = "0"
		Me.edPosSc1.NTSForzaVisZoom = False
		Me.edPosSc1.NTSOldValue = "1"
		Me.edPosSc1.Properties.Appearance.Options.UseTextOptions = True
		Me.edPosSc1.Properties.Appearance.TextOptions.HAlignment = Global.DevExpress.Utils.HorzAlignment.Far
		Me.edPosSc1.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
		Me.edPosSc1.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.edPosSc1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
		Me.edPosSc1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.edPosSc1.Size = New System.Drawing.Size(37, 20)
		Me.edPosSc1.TabIndex = 43

		'
		'ckSconto1
		'
		Me.ckSconto1.Cursor = System.Windows.Forms.Cursors.Default
		Me.ckSconto1.Location = New System.Drawing.Point(20, 143)
		Me.ckSconto1.Name = "ckSconto1"
		Me.ckSconto1.NTSCheckValue = "S"
		Me.ckSconto1.NTSUnCheckValue = "N"
		Me.ckSconto1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
		Me.ckSconto1.Properties.Appearance.Options.UseBackColor = True
		Me.ckSconto1.Properties.Caption = "Sconto 1"
		Me.ckSconto1.Size = New System.Drawing.Size(66, 19)
		Me.ckSconto1.TabIndex = 42

		'
		'lbSei
		'
		Me.lbSei.AutoSize = True
		Me.lbSei.BackColor = System.Drawing.Color.Transparent
		Me.lbSei.Location = New System.Drawing.Point(4, 145)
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
		Me.lbDivPrezzo.Location = New System.Drawing.Point(391, 125)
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
		Me.lbDivQuant.Location = New System.Drawing.Point(391, 105)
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
		Me.edDivPrezzo.Cursor = System.Windows.Forms.Cursors.Hand
		Me.edDivPrezzo.EditValue = "1"
		Me.edDivPrezzo.Enabled = False
		Me.edDivPrezzo.Location = New System.Drawing.Point(444, 122)
		Me.edDivPrezzo.Name = "edDivPrezzo"
		Me.edDivPrezzo.NTSDbField = ""
		Me.edDivPrezzo.NTSFormat = "0"
		Me.edDivPrezzo.NTSForzaVisZoom = False
		Me.edDivPrezzo.NTSOldValue = "1"
		Me.edDivPrezzo.Properties.Appearance.Options.UseTextOptions = True
		Me.edDivPrezzo.Properties.Appearance.TextOptions.HAlignment = Global.DevExpress.Utils.HorzAlignment.Far
		Me.edDivPrezzo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
		Me.edDivPrezzo.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.edDivPrezzo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
		Me.edDivPrezzo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.edDivPrezzo.Size = New System.Drawing.Size(47, 20)
		Me.edDivPrezzo.TabIndex = 38

		'
		'edDivQuant
		'
		Me.edDivQuant.Cursor = System.Windows.Forms.Cursors.Default
		Me.edDivQuant.EditValue = "1"
		Me.edDivQuant.Location = New System.Drawing.Point(444, 102)
		Me.edDivQuant.Name = "edDivQuant"
		Me.edDivQuant.NTSDbField = ""
		Me.edDivQuant.NTSFormat = "0"
		Me.edDivQuant.NTSForzaVisZoom = False
		Me.edDivQuant.NTSOldValue = "1"
		Me.edDivQuant.Properties.Appearance.Options.UseTextOptions = True
		Me.edDivQuant.Properties.Appearance.TextOptions.HAlignment = Global.DevExpress.Utils.HorzAlignment.Far
		Me.edDivQuant.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
		Me.edDivQuant.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.edDivQuant.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
		Me.edDivQuant.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.edDivQuant.Size = New System.Drawing.Size(47, 20)
		Me.edDivQuant.TabIndex = 37

		'
		'lbPreA
		'
		Me.lbPreA.AutoSize = True
		Me.lbPreA.BackColor = System.Drawing.Color.Transparent
		Me.lbPreA.Location = New System.Drawing.Point(326, 125)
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
		Me.lbPreDa.Location = New System.Drawing.Point(253, 125)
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
		Me.edPreA.Cursor = System.Windows.Forms.Cursors.Hand
		Me.edPreA.EditValue = "9999"
		Me.edPreA.Enabled = False
		Me.edPreA.Location = New System.Drawing.Point(346, 122)
		Me.edPreA.Name = "edPreA"
		Me.edPreA.NTSDbField = ""
		Me.edPreA.NTSFormat = "0"
		Me.edPreA.NTSForzaVisZoom = False
		Me.edPreA.NTSOldValue = "9999"
		Me.edPreA.Properties.Appearance.Options.UseTextOptions = True
		Me.edPreA.Properties.Appearance.TextOptions.HAlignment = Global.DevExpress.Utils.HorzAlignment.Far
		Me.edPreA.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
		Me.edPreA.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.edPreA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
		Me.edPreA.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.edPreA.Size = New System.Drawing.Size(38, 20)
		Me.edPreA.TabIndex = 34

		'
		'edPreDa
		'
		Me.edPreDa.Cursor = System.Windows.Forms.Cursors.Default
		Me.edPreDa.EditValue = "1"
		Me.edPreDa.Enabled = False
		Me.edPreDa.Location = New System.Drawing.Point(278, 122)
		Me.edPreDa.Name = "edPreDa"
		Me.edPreDa.NTSDbField = ""
		Me.edPreDa.NTSFormat = "0"
		Me.edPreDa.NTSForzaVisZoom = False
		Me.edPreDa.NTSOldValue = "1"
		Me.edPreDa.Properties.Appearance.Options.UseTextOptions = True
		Me.edPreDa.Properties.Appearance.TextOptions.HAlignment = Global.DevExpress.Utils.HorzAlignment.Far
		Me.edPreDa.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
		Me.edPreDa.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.edPreDa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
		Me.edPreDa.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.edPreDa.Size = New System.Drawing.Size(42, 20)
		Me.edPreDa.TabIndex = 33

		'
		'lbQuantA
		'
		Me.lbQuantA.AutoSize = True
		Me.lbQuantA.BackColor = System.Drawing.Color.Transparent
		Me.lbQuantA.Location = New System.Drawing.Point(326, 105)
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
		Me.lbQuantDa.Location = New System.Drawing.Point(253, 105)
		Me.lbQuantDa.Name = "lbQuantDa"
		Me.lbQuantDa.NTSDbField = ""
		Me.lbQuantDa.Size = New System.Drawing.Size(20, 13)
		Me.lbQuantDa.TabIndex = 31
		Me.lbQuantDa.Text = "Da"
		Me.lbQuantDa.Tooltip = ""
		Me.lbQuantDa.UseMnemonic = False

		'
		'edQuantA
		'
		Me.edQuantA.Cursor = System.Windows.Forms.Cursors.Default
		Me.edQuantA.EditValue = "9999"
		Me.edQuantA.Location = New System.Drawing.Point(346, 102)
		Me.edQuantA.Name = "edQuantA"
		Me.edQuantA.NTSDbField = ""
		Me.edQuantA.NTSFormat = "0"
		Me.edQuantA.NTSForzaVisZoom = False
		Me.edQuantA.NTSOldValue = "9999"
		Me.edQuantA.Properties.Appearance.Options.UseTextOptions = True
		Me.edQuantA.Properties.Appearance.TextOptions.HAlignment = Global.DevExpress.Utils.HorzAlignment.Far
		Me.edQuantA.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
		Me.edQuantA.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.edQuantA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
		Me.edQuantA.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.edQuantA.Size = New System.Drawing.Size(38, 20)
		Me.edQuantA.TabIndex = 30

		'
		'edQuantDa
		'
		Me.edQuantDa.Cursor = System.Windows.Forms.Cursors.Default
		Me.edQuantDa.EditValue = "1"
		Me.edQuantDa.Location = New System.Drawing.Point(278, 102)
		Me.edQuantDa.Name = "edQuantDa"
		Me.edQuantDa.NTSDbField = ""
		Me.edQuantDa.NTSFormat = "0"
		Me.edQuantDa.NTSForzaVisZoom = False
		Me.edQuantDa.NTSOldValue = "1"
		Me.edQuantDa.Properties.Appearance.Options.UseTextOptions = True
		Me.edQuantDa.Properties.Appearance.TextOptions.HAlignment = Global.DevExpress.Utils.HorzAlignment.Far
		Me.edQuantDa.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
		Me.edQuantDa.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.edQuantDa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
		Me.edQuantDa.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.edQuantDa.Size = New System.Drawing.Size(42, 20)
		Me.edQuantDa.TabIndex = 29

		'
		'lbDescrA
		'
		Me.lbDescrA.AutoSize = True
		Me.lbDescrA.BackColor = System.Drawing.Color.Transparent
		Me.lbDescrA.Location = New System.Drawing.Point(326, 65)
		Me.lbDescrA.Name = "lbDescrA"
		Me.lbDescrA.NTSDbField = ""
		Me.lbDescrA.Size = New System.Drawing.Size(14, 13)
		Me.lbDescrA.TabIndex = 28
		Me.lbDescrA.Text = "A"
		Me.lbDescrA.Tooltip = ""
		Me.lbDescrA.UseMnemonic = False

		'
		'lbDescrDa
		'
		Me.lbDescrDa.AutoSize = True
		Me.lbDescrDa.BackColor = System.Drawing.Color.Transparent
		Me.lbDescrDa.Location = New System.Drawing.Point(253, 65)
		Me.lbDescrDa.Name = "lbDescrDa"
		Me.lbDescrDa.NTSDbField = ""
		Me.lbDescrDa.Size = New System.Drawing.Size(20, 13)
		Me.lbDescrDa.TabIndex = 27
		Me.lbDescrDa.Text = "Da"
		Me.lbDescrDa.Tooltip = ""
		Me.lbDescrDa.UseMnemonic = False

		'
		'edDescrA
		'
		Me.edDescrA.Cursor = System.Windows.Forms.Cursors.Hand
		Me.edDescrA.EditValue = "9999"
		Me.edDescrA.Location = New System.Drawing.Point(346, 62)
		Me.edDescrA.Name = "edDescrA"
		Me.edDescrA.NTSDbField = ""
		Me.edDescrA.NTSFormat = "0"
		Me.edDescrA.NTSForzaVisZoom = False
		Me.edDescrA.NTSOldValue = "9999"
		Me.edDescrA.Properties.Appearance.Options.UseTextOptions = True
		Me.edDescrA.Properties.Appearance.TextOptions.HAlignment = Global.DevExpress.Utils.HorzAlignment.Far
		Me.edDescrA.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
		Me.edDescrA.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.edDescrA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
		Me.edDescrA.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.edDescrA.Size = New System.Drawing.Size(38, 20)
		Me.edDescrA.TabIndex = 26

		'
		'edDescrDa
		'
		Me.edDescrDa.Cursor = System.Windows.Forms.Cursors.Hand
		Me.edDescrDa.EditValue = "1"
		Me.edDescrDa.Location = New System.Drawing.Point(278, 62)
		Me.edDescrDa.Name = "edDescrDa"
		Me.edDescrDa.NTSDbField = ""
		Me.edDescrDa.NTSFormat = "0"
		Me.edDescrDa.NTSForzaVisZoom = False
		Me.edDescrDa.NTSOldValue = "1"
		Me.edDescrDa.Properties.Appearance.Options.UseTextOptions = True
		Me.edDescrDa.Properties.Appearance.TextOptions.HAlignment = Global.DevExpress.Utils.HorzAlignment.Far
		Me.edDescrDa.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
		Me.edDescrDa.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.edDescrDa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
		Me.edDescrDa.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.edDescrDa.Size = New System.Drawing.Size(42, 20)
		Me.edDescrDa.TabIndex = 25

		'
		'lbArtA
		'
		Me.lbArtA.AutoSize = True
		Me.lbArtA.BackColor = System.Drawing.Color.Transparent
		Me.lbArtA.Location = New System.Drawing.Point(326, 45)
		Me.lbArtA.Name = "lbArtA"
		Me.lbArtA.NTSDbField = ""
		Me.lbArtA.Size = New System.Drawing.Size(14, 13)
		Me.lbArtA.TabIndex = 24
		Me.lbArtA.Text = "A"
		Me.lbArtA.Tooltip = ""
		Me.lbArtA.UseMnemonic = False

		'
		'lbArtDa
		'
		Me.lbArtDa.AutoSize = True
		Me.lbArtDa.BackColor = System.Drawing.Color.Transparent
		Me.lbArtDa.Location = New System.Drawing.Point(252, 45)
		Me.lbArtDa.Name = "lbArtDa"
		Me.lbArtDa.NTSDbField = ""
		Me.lbArtDa.Size = New System.Drawing.Size(20, 13)
		Me.lbArtDa.TabIndex = 23
		Me.lbArtDa.Text = "Da"
		Me.lbArtDa.Tooltip = ""
		Me.lbArtDa.UseMnemonic = False

		'
		'edArtA
		'
		Me.edArtA.Cursor = System.Windows.Forms.Cursors.Default
		Me.edArtA.EditValue = "9999"
		Me.edArtA.Location = New System.Drawing.Point(346, 42)
		Me.edArtA.Name = "edArtA"
		Me.edArtA.NTSDbField = ""
		Me.edArtA.NTSFormat = "0"
		Me.edArtA.NTSForzaVisZoom = False
		Me.edArtA.NTSOldValue = "9999"
		Me.edArtA.Properties.Appearance.Options.UseTextOptions = True
		Me.edArtA.Properties.Appearance.TextOptions.HAlignment = Global.DevExpress.Utils.HorzAlignment.Far
		Me.edArtA.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
		Me.edArtA.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.edArtA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
		Me.edArtA.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.edArtA.Size = New System.Drawing.Size(38, 20)
		Me.edArtA.TabIndex = 22

		'
		'edArtDa
		'
		Me.edArtDa.Cursor = System.Windows.Forms.Cursors.Default
		Me.edArtDa.EditValue = "1"
		Me.edArtDa.Location = New System.Drawing.Point(278, 42)
		Me.edArtDa.Name = "edArtDa"
		Me.edArtDa.NTSDbField = ""
		Me.edArtDa.NTSFormat = "0"
		Me.edArtDa.NTSForzaVisZoom = False
		Me.edArtDa.NTSOldValue = "1"
		Me.edArtDa.Properties.Appearance.Options.UseTextOptions = True
		Me.edArtDa.Properties.Appearance.TextOptions.HAlignment = Global.DevExpress.Utils.HorzAlignment.Far
		Me.edArtDa.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
		Me.edArtDa.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.edArtDa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
		Me.edArtDa.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.edArtDa.Size = New System.Drawing.Size(42, 20)
		Me.edArtDa.TabIndex = 21

		'
		'lbPosPre
		'
		Me.lbPosPre.AutoSize = True
		Me.lbPosPre.BackColor = System.Drawing.Color.Transparent
		Me.lbPosPre.Location = New System.Drawing.Point(155, 125)
		Me.lbPosPre.Name = "lbPosPre"
		Me.lbPosPre.NTSDbField = ""
		Me.lbPosPre.Size = New System.Drawing.Size(51, 13)
	End Sub

End Class
