Partial Class FRMMGTERM
    Inherits SytaVan.FRM__CHIL

    Private Sub InitializeComponentPart2()

        '
        'frmCampi
        '
        Me.frmCampi.Controls.Add(Me.ckPrezzo)
        Me.frmCampi.Controls.Add(Me.ckQuant)
        Me.frmCampi.Controls.Add(Me.ckDescrizione)
        Me.frmCampi.Controls.Add(Me.lbCinque)
        Me.frmCampi.Controls.Add(Me.lbQuattro)
        Me.frmCampi.Controls.Add(Me.lbDue)
        Me.frmCampi.Controls.Add(Me.lbUno)
        Me.frmCampi.Controls.Add(Me.opCodarfo)
        Me.frmCampi.Controls.Add(Me.opBarcode)
        Me.frmCampi.Controls.Add(Me.opCodart)
        Me.frmCampi.Cursor = System.Windows.Forms.Cursors.Default
        Me.frmCampi.Location = New System.Drawing.Point(4, 174)
        Me.frmCampi.Name = "frmCampi"
        Me.frmCampi.Size = New System.Drawing.Size(499, 365)
        Me.frmCampi.TabIndex = 14
        Me.frmCampi.Text = "Campi"
        '
        'opCodartBarcodeCodarfo
        '
        Me.opCodartBarcodeCodarfo.Cursor = System.Windows.Forms.Cursors.Default
        Me.opCodartBarcodeCodarfo.Location = New System.Drawing.Point(20, 23)
        Me.opCodartBarcodeCodarfo.Name = "opCodartBarcodeCodarfo"
        Me.opCodartBarcodeCodarfo.NTSCheckValue = "S"
        Me.opCodartBarcodeCodarfo.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opCodartBarcodeCodarfo.Properties.Appearance.Options.UseBackColor = True
        Me.opCodartBarcodeCodarfo.Properties.AutoHeight = False
        Me.opCodartBarcodeCodarfo.Properties.Caption = "Cod. articolo o Barcode o Cod. Art. C/F"
        Me.opCodartBarcodeCodarfo.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.opCodartBarcodeCodarfo.Size = New System.Drawing.Size(218, 19)
        Me.opCodartBarcodeCodarfo.TabIndex = 118
        '
        'lbSeparatoriDate
        '
        Me.lbSeparatoriDate.AutoSize = True
        Me.lbSeparatoriDate.BackColor = System.Drawing.Color.Transparent
        Me.lbSeparatoriDate.Location = New System.Drawing.Point(391, 336)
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
        Me.lbDatconsA.Location = New System.Drawing.Point(326, 336)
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
        Me.lbDatconsDa.Location = New System.Drawing.Point(253, 336)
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
        Me.edDatconsA.Location = New System.Drawing.Point(346, 333)
        Me.edDatconsA.Name = "edDatconsA"
        Me.edDatconsA.NTSDbField = ""
        Me.edDatconsA.NTSFormat = "0"
        Me.edDatconsA.NTSForzaVisZoom = False
        Me.edDatconsA.NTSOldValue = "9999"
        Me.edDatconsA.Properties.Appearance.Options.UseTextOptions = True
        Me.edDatconsA.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edDatconsA.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDatconsA.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDatconsA.Properties.AutoHeight = False
        Me.edDatconsA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edDatconsA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDatconsA.Size = New System.Drawing.Size(38, 20)
        Me.edDatconsA.TabIndex = 114
        '
        'edDatconsDa
        '
        Me.edDatconsDa.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDatconsDa.EditValue = "1"
        Me.edDatconsDa.Location = New System.Drawing.Point(278, 333)
        Me.edDatconsDa.Name = "edDatconsDa"
        Me.edDatconsDa.NTSDbField = ""
        Me.edDatconsDa.NTSFormat = "0"
        Me.edDatconsDa.NTSForzaVisZoom = False
        Me.edDatconsDa.NTSOldValue = "1"
        Me.edDatconsDa.Properties.Appearance.Options.UseTextOptions = True
        Me.edDatconsDa.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edDatconsDa.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDatconsDa.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDatconsDa.Properties.AutoHeight = False
        Me.edDatconsDa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edDatconsDa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDatconsDa.Size = New System.Drawing.Size(42, 20)
        Me.edDatconsDa.TabIndex = 113
        '
        'lbPosDatcons
        '
        Me.lbPosDatcons.AutoSize = True
        Me.lbPosDatcons.BackColor = System.Drawing.Color.Transparent
        Me.lbPosDatcons.Location = New System.Drawing.Point(155, 336)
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
        Me.edPosDatcons.Location = New System.Drawing.Point(210, 333)
        Me.edPosDatcons.Name = "edPosDatcons"
        Me.edPosDatcons.NTSDbField = ""
        Me.edPosDatcons.NTSFormat = "0"
        Me.edPosDatcons.NTSForzaVisZoom = False
        Me.edPosDatcons.NTSOldValue = "1"
        Me.edPosDatcons.Properties.Appearance.Options.UseTextOptions = True
        Me.edPosDatcons.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edPosDatcons.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edPosDatcons.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edPosDatcons.Properties.AutoHeight = False
        Me.edPosDatcons.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edPosDatcons.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edPosDatcons.Size = New System.Drawing.Size(37, 20)
        Me.edPosDatcons.TabIndex = 111
        '
        'ckDatcons
        '
        Me.ckDatcons.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckDatcons.Location = New System.Drawing.Point(20, 334)
        Me.ckDatcons.Name = "ckDatcons"
        Me.ckDatcons.NTSCheckValue = "S"
        Me.ckDatcons.NTSUnCheckValue = "N"
        Me.ckDatcons.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckDatcons.Properties.Appearance.Options.UseBackColor = True
        Me.ckDatcons.Properties.AutoHeight = False
        Me.ckDatcons.Properties.Caption = "Data consegna"
        Me.ckDatcons.Size = New System.Drawing.Size(121, 19)
        Me.ckDatcons.TabIndex = 110
        '
        'lbDodici
        '
        Me.lbDodici.AutoSize = True
        Me.lbDodici.BackColor = System.Drawing.Color.Transparent
        Me.lbDodici.Location = New System.Drawing.Point(1, 336)
        Me.lbDodici.Name = "lbDodici"
        Me.lbDodici.NTSDbField = ""
        Me.lbDodici.Size = New System.Drawing.Size(23, 13)
        Me.lbDodici.TabIndex = 109
        Me.lbDodici.Text = "12."
        Me.lbDodici.Tooltip = ""
        Me.lbDodici.UseMnemonic = False
        '
        'lbDesintA
        '
        Me.lbDesintA.AutoSize = True
        Me.lbDesintA.BackColor = System.Drawing.Color.Transparent
        Me.lbDesintA.Location = New System.Drawing.Point(326, 134)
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
        Me.lbDesintDa.Location = New System.Drawing.Point(253, 134)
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
        Me.edDesintA.Location = New System.Drawing.Point(346, 131)
        Me.edDesintA.Name = "edDesintA"
        Me.edDesintA.NTSDbField = ""
        Me.edDesintA.NTSFormat = "0"
        Me.edDesintA.NTSForzaVisZoom = False
        Me.edDesintA.NTSOldValue = "9999"
        Me.edDesintA.Properties.Appearance.Options.UseTextOptions = True
        Me.edDesintA.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edDesintA.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDesintA.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDesintA.Properties.AutoHeight = False
        Me.edDesintA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edDesintA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDesintA.Size = New System.Drawing.Size(38, 20)
        Me.edDesintA.TabIndex = 106
        '
        'edDesintDa
        '
        Me.edDesintDa.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDesintDa.EditValue = "1"
        Me.edDesintDa.Location = New System.Drawing.Point(278, 131)
        Me.edDesintDa.Name = "edDesintDa"
        Me.edDesintDa.NTSDbField = ""
        Me.edDesintDa.NTSFormat = "0"
        Me.edDesintDa.NTSForzaVisZoom = False
        Me.edDesintDa.NTSOldValue = "1"
        Me.edDesintDa.Properties.Appearance.Options.UseTextOptions = True
        Me.edDesintDa.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edDesintDa.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDesintDa.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDesintDa.Properties.AutoHeight = False
        Me.edDesintDa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edDesintDa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDesintDa.Size = New System.Drawing.Size(42, 20)
        Me.edDesintDa.TabIndex = 105
        '
        'lbPosDesint
        '
        Me.lbPosDesint.AutoSize = True
        Me.lbPosDesint.BackColor = System.Drawing.Color.Transparent
        Me.lbPosDesint.Location = New System.Drawing.Point(155, 134)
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
        Me.edPosDesint.Location = New System.Drawing.Point(210, 131)
        Me.edPosDesint.Name = "edPosDesint"
        Me.edPosDesint.NTSDbField = ""
        Me.edPosDesint.NTSFormat = "0"
        Me.edPosDesint.NTSForzaVisZoom = False
        Me.edPosDesint.NTSOldValue = "1"
        Me.edPosDesint.Properties.Appearance.Options.UseTextOptions = True
        Me.edPosDesint.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edPosDesint.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edPosDesint.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edPosDesint.Properties.AutoHeight = False
        Me.edPosDesint.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edPosDesint.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edPosDesint.Size = New System.Drawing.Size(37, 20)
        Me.edPosDesint.TabIndex = 103
        '
        'ckDesint
        '
        Me.ckDesint.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckDesint.Location = New System.Drawing.Point(20, 132)
        Me.ckDesint.Name = "ckDesint"
        Me.ckDesint.NTSCheckValue = "S"
        Me.ckDesint.NTSUnCheckValue = "N"
        Me.ckDesint.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckDesint.Properties.Appearance.Options.UseBackColor = True
        Me.ckDesint.Properties.AutoHeight = False
        Me.ckDesint.Properties.Caption = "Descrizione interna"
        Me.ckDesint.Size = New System.Drawing.Size(121, 19)
        Me.ckDesint.TabIndex = 102
        '
        'lbTre
        '
        Me.lbTre.AutoSize = True
        Me.lbTre.BackColor = System.Drawing.Color.Transparent
        Me.lbTre.Location = New System.Drawing.Point(4, 134)
        Me.lbTre.Name = "lbTre"
        Me.lbTre.NTSDbField = ""
        Me.lbTre.Size = New System.Drawing.Size(17, 13)
        Me.lbTre.TabIndex = 101
        Me.lbTre.Text = "3."
        Me.lbTre.Tooltip = ""
        Me.lbTre.UseMnemonic = False
        '
        'lbDivSc6
        '
        Me.lbDivSc6.AutoSize = True
        Me.lbDivSc6.BackColor = System.Drawing.Color.Transparent
        Me.lbDivSc6.Location = New System.Drawing.Point(391, 314)
        Me.lbDivSc6.Name = "lbDivSc6"
        Me.lbDivSc6.NTSDbField = ""
        Me.lbDivSc6.Size = New System.Drawing.Size(51, 13)
        Me.lbDivSc6.TabIndex = 100
        Me.lbDivSc6.Text = "Dividi per"
        Me.lbDivSc6.Tooltip = ""
        Me.lbDivSc6.UseMnemonic = False
        '
        'edDivSc6
        '
        Me.edDivSc6.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDivSc6.EditValue = "1"
        Me.edDivSc6.Enabled = False
        Me.edDivSc6.Location = New System.Drawing.Point(444, 311)
        Me.edDivSc6.Name = "edDivSc6"
        Me.edDivSc6.NTSDbField = ""
        Me.edDivSc6.NTSFormat = "0"
        Me.edDivSc6.NTSForzaVisZoom = False
        Me.edDivSc6.NTSOldValue = "1"
        Me.edDivSc6.Properties.Appearance.Options.UseTextOptions = True
        Me.edDivSc6.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edDivSc6.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDivSc6.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDivSc6.Properties.AutoHeight = False
        Me.edDivSc6.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edDivSc6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDivSc6.Size = New System.Drawing.Size(47, 20)
        Me.edDivSc6.TabIndex = 99
        '
        'lbSc6A
        '
        Me.lbSc6A.AutoSize = True
        Me.lbSc6A.BackColor = System.Drawing.Color.Transparent
        Me.lbSc6A.Location = New System.Drawing.Point(326, 314)
        Me.lbSc6A.Name = "lbSc6A"
        Me.lbSc6A.NTSDbField = ""
        Me.lbSc6A.Size = New System.Drawing.Size(14, 13)
        Me.lbSc6A.TabIndex = 98
        Me.lbSc6A.Text = "A"
        Me.lbSc6A.Tooltip = ""
        Me.lbSc6A.UseMnemonic = False
        '
        'lbSc6Da
        '
        Me.lbSc6Da.AutoSize = True
        Me.lbSc6Da.BackColor = System.Drawing.Color.Transparent
        Me.lbSc6Da.Location = New System.Drawing.Point(253, 314)
        Me.lbSc6Da.Name = "lbSc6Da"
        Me.lbSc6Da.NTSDbField = ""
        Me.lbSc6Da.Size = New System.Drawing.Size(20, 13)
        Me.lbSc6Da.TabIndex = 97
        Me.lbSc6Da.Text = "Da"
        Me.lbSc6Da.Tooltip = ""
        Me.lbSc6Da.UseMnemonic = False
        '
        'edSc6A
        '
        Me.edSc6A.Cursor = System.Windows.Forms.Cursors.Default
        Me.edSc6A.EditValue = "9999"
        Me.edSc6A.Enabled = False
        Me.edSc6A.Location = New System.Drawing.Point(346, 311)
        Me.edSc6A.Name = "edSc6A"
        Me.edSc6A.NTSDbField = ""
        Me.edSc6A.NTSFormat = "0"
        Me.edSc6A.NTSForzaVisZoom = False
        Me.edSc6A.NTSOldValue = "9999"
        Me.edSc6A.Properties.Appearance.Options.UseTextOptions = True
        Me.edSc6A.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edSc6A.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edSc6A.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edSc6A.Properties.AutoHeight = False
        Me.edSc6A.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edSc6A.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edSc6A.Size = New System.Drawing.Size(38, 20)
        Me.edSc6A.TabIndex = 96
        '
        'edSc6Da
        '
        Me.edSc6Da.Cursor = System.Windows.Forms.Cursors.Default
        Me.edSc6Da.EditValue = "1"
        Me.edSc6Da.Enabled = False
        Me.edSc6Da.Location = New System.Drawing.Point(278, 311)
        Me.edSc6Da.Name = "edSc6Da"
        Me.edSc6Da.NTSDbField = ""
        Me.edSc6Da.NTSFormat = "0"
        Me.edSc6Da.NTSForzaVisZoom = False
        Me.edSc6Da.NTSOldValue = "1"
        Me.edSc6Da.Properties.Appearance.Options.UseTextOptions = True
        Me.edSc6Da.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edSc6Da.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edSc6Da.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edSc6Da.Properties.AutoHeight = False
        Me.edSc6Da.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edSc6Da.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edSc6Da.Size = New System.Drawing.Size(42, 20)
        Me.edSc6Da.TabIndex = 95
        '
        'lbPosSc6
        '
        Me.lbPosSc6.AutoSize = True
        Me.lbPosSc6.BackColor = System.Drawing.Color.Transparent
        Me.lbPosSc6.Location = New System.Drawing.Point(155, 314)
        Me.lbPosSc6.Name = "lbPosSc6"
        Me.lbPosSc6.NTSDbField = ""
        Me.lbPosSc6.Size = New System.Drawing.Size(51, 13)
        Me.lbPosSc6.TabIndex = 94
        Me.lbPosSc6.Text = "Posizione"
        Me.lbPosSc6.Tooltip = ""
        Me.lbPosSc6.UseMnemonic = False
        '
        'edPosSc6
        '
        Me.edPosSc6.Cursor = System.Windows.Forms.Cursors.Default
        Me.edPosSc6.EditValue = "1"
        Me.edPosSc6.Enabled = False
        Me.edPosSc6.Location = New System.Drawing.Point(210, 311)
        Me.edPosSc6.Name = "edPosSc6"
        Me.edPosSc6.NTSDbField = ""
        Me.edPosSc6.NTSFormat = "0"
        Me.edPosSc6.NTSForzaVisZoom = False
        Me.edPosSc6.NTSOldValue = "1"
        Me.edPosSc6.Properties.Appearance.Options.UseTextOptions = True
        Me.edPosSc6.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edPosSc6.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edPosSc6.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edPosSc6.Properties.AutoHeight = False
        Me.edPosSc6.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edPosSc6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edPosSc6.Size = New System.Drawing.Size(37, 20)
        Me.edPosSc6.TabIndex = 93
        '
        'ckSconto6
        '
        Me.ckSconto6.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckSconto6.Location = New System.Drawing.Point(20, 312)
        Me.ckSconto6.Name = "ckSconto6"
        Me.ckSconto6.NTSCheckValue = "S"
        Me.ckSconto6.NTSUnCheckValue = "N"
        Me.ckSconto6.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckSconto6.Properties.Appearance.Options.UseBackColor = True
        Me.ckSconto6.Properties.AutoHeight = False
        Me.ckSconto6.Properties.Caption = "Sconto 6"
        Me.ckSconto6.Size = New System.Drawing.Size(66, 19)
        Me.ckSconto6.TabIndex = 92
        '
        'lbUndici
        '
        Me.lbUndici.AutoSize = True
        Me.lbUndici.BackColor = System.Drawing.Color.Transparent
        Me.lbUndici.Location = New System.Drawing.Point(1, 314)
        Me.lbUndici.Name = "lbUndici"
        Me.lbUndici.NTSDbField = ""
        Me.lbUndici.Size = New System.Drawing.Size(23, 13)
        Me.lbUndici.TabIndex = 91
        Me.lbUndici.Text = "11."
        Me.lbUndici.Tooltip = ""
        Me.lbUndici.UseMnemonic = False
        '
        'lbDivSc5
        '
        Me.lbDivSc5.AutoSize = True
        Me.lbDivSc5.BackColor = System.Drawing.Color.Transparent
        Me.lbDivSc5.Location = New System.Drawing.Point(391, 292)
        Me.lbDivSc5.Name = "lbDivSc5"
        Me.lbDivSc5.NTSDbField = ""
        Me.lbDivSc5.Size = New System.Drawing.Size(51, 13)
        Me.lbDivSc5.TabIndex = 90
        Me.lbDivSc5.Text = "Dividi per"
        Me.lbDivSc5.Tooltip = ""
        Me.lbDivSc5.UseMnemonic = False
        '
        'edDivSc5
        '
        Me.edDivSc5.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDivSc5.EditValue = "1"
        Me.edDivSc5.Enabled = False
        Me.edDivSc5.Location = New System.Drawing.Point(444, 289)
        Me.edDivSc5.Name = "edDivSc5"
        Me.edDivSc5.NTSDbField = ""
        Me.edDivSc5.NTSFormat = "0"
        Me.edDivSc5.NTSForzaVisZoom = False
        Me.edDivSc5.NTSOldValue = "1"
        Me.edDivSc5.Properties.Appearance.Options.UseTextOptions = True
        Me.edDivSc5.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edDivSc5.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDivSc5.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDivSc5.Properties.AutoHeight = False
        Me.edDivSc5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edDivSc5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDivSc5.Size = New System.Drawing.Size(47, 20)
        Me.edDivSc5.TabIndex = 89
        '
        'lbSc5A
        '
        Me.lbSc5A.AutoSize = True
        Me.lbSc5A.BackColor = System.Drawing.Color.Transparent
        Me.lbSc5A.Location = New System.Drawing.Point(326, 292)
        Me.lbSc5A.Name = "lbSc5A"
        Me.lbSc5A.NTSDbField = ""
        Me.lbSc5A.Size = New System.Drawing.Size(14, 13)
        Me.lbSc5A.TabIndex = 88
        Me.lbSc5A.Text = "A"
        Me.lbSc5A.Tooltip = ""
        Me.lbSc5A.UseMnemonic = False
        '
        'lbSc5Da
        '
        Me.lbSc5Da.AutoSize = True
        Me.lbSc5Da.BackColor = System.Drawing.Color.Transparent
        Me.lbSc5Da.Location = New System.Drawing.Point(253, 292)
        Me.lbSc5Da.Name = "lbSc5Da"
        Me.lbSc5Da.NTSDbField = ""
        Me.lbSc5Da.Size = New System.Drawing.Size(20, 13)
        Me.lbSc5Da.TabIndex = 87
        Me.lbSc5Da.Text = "Da"
        Me.lbSc5Da.Tooltip = ""
        Me.lbSc5Da.UseMnemonic = False
        '
        'edSc5A
        '
        Me.edSc5A.Cursor = System.Windows.Forms.Cursors.Default
        Me.edSc5A.EditValue = "9999"
        Me.edSc5A.Enabled = False
        Me.edSc5A.Location = New System.Drawing.Point(346, 289)
        Me.edSc5A.Name = "edSc5A"
        Me.edSc5A.NTSDbField = ""
        Me.edSc5A.NTSFormat = "0"
        Me.edSc5A.NTSForzaVisZoom = False
        Me.edSc5A.NTSOldValue = "9999"
        Me.edSc5A.Properties.Appearance.Options.UseTextOptions = True
        Me.edSc5A.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edSc5A.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edSc5A.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edSc5A.Properties.AutoHeight = False
        Me.edSc5A.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edSc5A.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edSc5A.Size = New System.Drawing.Size(38, 20)
        Me.edSc5A.TabIndex = 86
        '
        'edSc5Da
        '
        Me.edSc5Da.Cursor = System.Windows.Forms.Cursors.Default
        Me.edSc5Da.EditValue = "1"
        Me.edSc5Da.Enabled = False
        Me.edSc5Da.Location = New System.Drawing.Point(278, 289)
        Me.edSc5Da.Name = "edSc5Da"
        Me.edSc5Da.NTSDbField = ""
        Me.edSc5Da.NTSFormat = "0"
        Me.edSc5Da.NTSForzaVisZoom = False
        Me.edSc5Da.NTSOldValue = "1"
        Me.edSc5Da.Properties.Appearance.Options.UseTextOptions = True
        Me.edSc5Da.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edSc5Da.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edSc5Da.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edSc5Da.Properties.AutoHeight = False
        Me.edSc5Da.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edSc5Da.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edSc5Da.Size = New System.Drawing.Size(42, 20)
        Me.edSc5Da.TabIndex = 85
        '
        'lbPosSc5
        '
        Me.lbPosSc5.AutoSize = True
        Me.lbPosSc5.BackColor = System.Drawing.Color.Transparent
        Me.lbPosSc5.Location = New System.Drawing.Point(155, 292)
        Me.lbPosSc5.Name = "lbPosSc5"
        Me.lbPosSc5.NTSDbField = ""
        Me.lbPosSc5.Size = New System.Drawing.Size(51, 13)
        Me.lbPosSc5.TabIndex = 84
        Me.lbPosSc5.Text = "Posizione"
        Me.lbPosSc5.Tooltip = ""
        Me.lbPosSc5.UseMnemonic = False
        '
        'edPosSc5
        '
        Me.edPosSc5.Cursor = System.Windows.Forms.Cursors.Default
        Me.edPosSc5.EditValue = "1"
        Me.edPosSc5.Enabled = False
        Me.edPosSc5.Location = New System.Drawing.Point(210, 289)
        Me.edPosSc5.Name = "edPosSc5"
        Me.edPosSc5.NTSDbField = ""
        Me.edPosSc5.NTSFormat = "0"
        Me.edPosSc5.NTSForzaVisZoom = False
        Me.edPosSc5.NTSOldValue = "1"
        Me.edPosSc5.Properties.Appearance.Options.UseTextOptions = True
        Me.edPosSc5.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edPosSc5.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edPosSc5.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edPosSc5.Properties.AutoHeight = False
        Me.edPosSc5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edPosSc5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edPosSc5.Size = New System.Drawing.Size(37, 20)
        Me.edPosSc5.TabIndex = 83
        '
        'ckSconto5
        '
        Me.ckSconto5.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckSconto5.Location = New System.Drawing.Point(20, 290)
        Me.ckSconto5.Name = "ckSconto5"
        Me.ckSconto5.NTSCheckValue = "S"
        Me.ckSconto5.NTSUnCheckValue = "N"
        Me.ckSconto5.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckSconto5.Properties.Appearance.Options.UseBackColor = True
        Me.ckSconto5.Properties.AutoHeight = False
        Me.ckSconto5.Properties.Caption = "Sconto 5"
        Me.ckSconto5.Size = New System.Drawing.Size(66, 19)
        Me.ckSconto5.TabIndex = 82
        '
        'lbDieci
        '
        Me.lbDieci.AutoSize = True
        Me.lbDieci.BackColor = System.Drawing.Color.Transparent
        Me.lbDieci.Location = New System.Drawing.Point(1, 292)
        Me.lbDieci.Name = "lbDieci"
        Me.lbDieci.NTSDbField = ""
        Me.lbDieci.Size = New System.Drawing.Size(23, 13)
        Me.lbDieci.TabIndex = 81
        Me.lbDieci.Text = "10."
        Me.lbDieci.Tooltip = ""
        Me.lbDieci.UseMnemonic = False
        '
        'lbDivSc4
        '
        Me.lbDivSc4.AutoSize = True
        Me.lbDivSc4.BackColor = System.Drawing.Color.Transparent
        Me.lbDivSc4.Location = New System.Drawing.Point(391, 270)
        Me.lbDivSc4.Name = "lbDivSc4"
        Me.lbDivSc4.NTSDbField = ""
        Me.lbDivSc4.Size = New System.Drawing.Size(51, 13)
        Me.lbDivSc4.TabIndex = 80
        Me.lbDivSc4.Text = "Dividi per"
        Me.lbDivSc4.Tooltip = ""
        Me.lbDivSc4.UseMnemonic = False
        '
        'edDivSc4
        '
        Me.edDivSc4.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDivSc4.EditValue = "1"
        Me.edDivSc4.Enabled = False
        Me.edDivSc4.Location = New System.Drawing.Point(444, 267)
        Me.edDivSc4.Name = "edDivSc4"
        Me.edDivSc4.NTSDbField = ""
        Me.edDivSc4.NTSFormat = "0"
        Me.edDivSc4.NTSForzaVisZoom = False
        Me.edDivSc4.NTSOldValue = "1"
        Me.edDivSc4.Properties.Appearance.Options.UseTextOptions = True
        Me.edDivSc4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edDivSc4.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDivSc4.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDivSc4.Properties.AutoHeight = False
        Me.edDivSc4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edDivSc4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDivSc4.Size = New System.Drawing.Size(47, 20)
        Me.edDivSc4.TabIndex = 79
        '
        'lbSc4A
        '
        Me.lbSc4A.AutoSize = True
        Me.lbSc4A.BackColor = System.Drawing.Color.Transparent
        Me.lbSc4A.Location = New System.Drawing.Point(326, 270)
        Me.lbSc4A.Name = "lbSc4A"
        Me.lbSc4A.NTSDbField = ""
        Me.lbSc4A.Size = New System.Drawing.Size(14, 13)
        Me.lbSc4A.TabIndex = 78
        Me.lbSc4A.Text = "A"
        Me.lbSc4A.Tooltip = ""
        Me.lbSc4A.UseMnemonic = False
        '
        'lbSc4Da
        '
        Me.lbSc4Da.AutoSize = True
        Me.lbSc4Da.BackColor = System.Drawing.Color.Transparent
        Me.lbSc4Da.Location = New System.Drawing.Point(253, 270)
        Me.lbSc4Da.Name = "lbSc4Da"
        Me.lbSc4Da.NTSDbField = ""
        Me.lbSc4Da.Size = New System.Drawing.Size(20, 13)
        Me.lbSc4Da.TabIndex = 77
        Me.lbSc4Da.Text = "Da"
        Me.lbSc4Da.Tooltip = ""
        Me.lbSc4Da.UseMnemonic = False
        '
        'edSc4A
        '
        Me.edSc4A.Cursor = System.Windows.Forms.Cursors.Default
        Me.edSc4A.EditValue = "9999"
        Me.edSc4A.Enabled = False
        Me.edSc4A.Location = New System.Drawing.Point(346, 267)
        Me.edSc4A.Name = "edSc4A"
        Me.edSc4A.NTSDbField = ""
        Me.edSc4A.NTSFormat = "0"
        Me.edSc4A.NTSForzaVisZoom = False
        Me.edSc4A.NTSOldValue = "9999"
        Me.edSc4A.Properties.Appearance.Options.UseTextOptions = True
        Me.edSc4A.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edSc4A.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edSc4A.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edSc4A.Properties.AutoHeight = False
        Me.edSc4A.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edSc4A.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edSc4A.Size = New System.Drawing.Size(38, 20)
        Me.edSc4A.TabIndex = 76
        '
        'edSc4Da
        '
        Me.edSc4Da.Cursor = System.Windows.Forms.Cursors.Default
        Me.edSc4Da.EditValue = "1"
        Me.edSc4Da.Enabled = False
        Me.edSc4Da.Location = New System.Drawing.Point(278, 267)
        Me.edSc4Da.Name = "edSc4Da"
        Me.edSc4Da.NTSDbField = ""
        Me.edSc4Da.NTSFormat = "0"
        Me.edSc4Da.NTSForzaVisZoom = False
        Me.edSc4Da.NTSOldValue = "1"

    End Sub
End Class
