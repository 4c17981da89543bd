Partial Class FRMMGTERM
    Inherits SytaVan.FRM__CHIL

    Private Sub InitializeComponentPart4()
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
        Me.edQuantA.Location = New System.Drawing.Point(346, 153)
        Me.edQuantA.Name = "edQuantA"
        Me.edQuantA.NTSDbField = ""
        Me.edQuantA.NTSFormat = "0"
        Me.edQuantA.NTSForzaVisZoom = False
        Me.edQuantA.NTSOldValue = "9999"
        Me.edQuantA.Properties.Appearance.Options.UseTextOptions = True
        Me.edQuantA.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edQuantA.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edQuantA.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edQuantA.Properties.AutoHeight = False
        Me.edQuantA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edQuantA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edQuantA.Size = New System.Drawing.Size(38, 20)
        Me.edQuantA.TabIndex = 30
        '
        'edQuantDa
        '
        Me.edQuantDa.Cursor = System.Windows.Forms.Cursors.Default
        Me.edQuantDa.EditValue = "1"
        Me.edQuantDa.Location = New System.Drawing.Point(278, 153)
        Me.edQuantDa.Name = "edQuantDa"
        Me.edQuantDa.NTSDbField = ""
        Me.edQuantDa.NTSFormat = "0"
        Me.edQuantDa.NTSForzaVisZoom = False
        Me.edQuantDa.NTSOldValue = "1"
        Me.edQuantDa.Properties.Appearance.Options.UseTextOptions = True
        Me.edQuantDa.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edQuantDa.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edQuantDa.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edQuantDa.Properties.AutoHeight = False
        Me.edQuantDa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edQuantDa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edQuantDa.Size = New System.Drawing.Size(42, 20)
        Me.edQuantDa.TabIndex = 29
        '
        'lbDescrA
        '
        Me.lbDescrA.AutoSize = True
        Me.lbDescrA.BackColor = System.Drawing.Color.Transparent
        Me.lbDescrA.Location = New System.Drawing.Point(326, 111)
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
        Me.lbDescrDa.Location = New System.Drawing.Point(253, 111)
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
        Me.edDescrA.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDescrA.EditValue = "9999"
        Me.edDescrA.Location = New System.Drawing.Point(346, 108)
        Me.edDescrA.Name = "edDescrA"
        Me.edDescrA.NTSDbField = ""
        Me.edDescrA.NTSFormat = "0"
        Me.edDescrA.NTSForzaVisZoom = False
        Me.edDescrA.NTSOldValue = "9999"
        Me.edDescrA.Properties.Appearance.Options.UseTextOptions = True
        Me.edDescrA.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edDescrA.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDescrA.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDescrA.Properties.AutoHeight = False
        Me.edDescrA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edDescrA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDescrA.Size = New System.Drawing.Size(38, 20)
        Me.edDescrA.TabIndex = 26
        '
        'edDescrDa
        '
        Me.edDescrDa.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDescrDa.EditValue = "1"
        Me.edDescrDa.Location = New System.Drawing.Point(278, 108)
        Me.edDescrDa.Name = "edDescrDa"
        Me.edDescrDa.NTSDbField = ""
        Me.edDescrDa.NTSFormat = "0"
        Me.edDescrDa.NTSForzaVisZoom = False
        Me.edDescrDa.NTSOldValue = "1"
        Me.edDescrDa.Properties.Appearance.Options.UseTextOptions = True
        Me.edDescrDa.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edDescrDa.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDescrDa.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDescrDa.Properties.AutoHeight = False
        Me.edDescrDa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edDescrDa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDescrDa.Size = New System.Drawing.Size(42, 20)
        Me.edDescrDa.TabIndex = 25
        '
        'lbArtA
        '
        Me.lbArtA.AutoSize = True
        Me.lbArtA.BackColor = System.Drawing.Color.Transparent
        Me.lbArtA.Location = New System.Drawing.Point(326, 89)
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
        Me.lbArtDa.Location = New System.Drawing.Point(253, 89)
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
        Me.edArtA.Location = New System.Drawing.Point(346, 85)
        Me.edArtA.Name = "edArtA"
        Me.edArtA.NTSDbField = ""
        Me.edArtA.NTSFormat = "0"
        Me.edArtA.NTSForzaVisZoom = False
        Me.edArtA.NTSOldValue = "9999"
        Me.edArtA.Properties.Appearance.Options.UseTextOptions = True
        Me.edArtA.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edArtA.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edArtA.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edArtA.Properties.AutoHeight = False
        Me.edArtA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edArtA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edArtA.Size = New System.Drawing.Size(38, 20)
        Me.edArtA.TabIndex = 22
        '
        'edArtDa
        '
        Me.edArtDa.Cursor = System.Windows.Forms.Cursors.Default
        Me.edArtDa.EditValue = "1"
        Me.edArtDa.Location = New System.Drawing.Point(278, 86)
        Me.edArtDa.Name = "edArtDa"
        Me.edArtDa.NTSDbField = ""
        Me.edArtDa.NTSFormat = "0"
        Me.edArtDa.NTSForzaVisZoom = False
        Me.edArtDa.NTSOldValue = "1"
        Me.edArtDa.Properties.Appearance.Options.UseTextOptions = True
        Me.edArtDa.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edArtDa.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edArtDa.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edArtDa.Properties.AutoHeight = False
        Me.edArtDa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edArtDa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edArtDa.Size = New System.Drawing.Size(42, 20)
        Me.edArtDa.TabIndex = 21
        '
        'lbPosPre
        '
        Me.lbPosPre.AutoSize = True
        Me.lbPosPre.BackColor = System.Drawing.Color.Transparent
        Me.lbPosPre.Location = New System.Drawing.Point(155, 179)
        Me.lbPosPre.Name = "lbPosPre"
        Me.lbPosPre.NTSDbField = ""
        Me.lbPosPre.Size = New System.Drawing.Size(51, 13)
        Me.lbPosPre.TabIndex = 20
        Me.lbPosPre.Text = "Posizione"
        Me.lbPosPre.Tooltip = ""
        Me.lbPosPre.UseMnemonic = False
        '
        'lbPosQua
        '
        Me.lbPosQua.AutoSize = True
        Me.lbPosQua.BackColor = System.Drawing.Color.Transparent
        Me.lbPosQua.Location = New System.Drawing.Point(155, 156)
        Me.lbPosQua.Name = "lbPosQua"
        Me.lbPosQua.NTSDbField = ""
        Me.lbPosQua.Size = New System.Drawing.Size(51, 13)
        Me.lbPosQua.TabIndex = 19
        Me.lbPosQua.Text = "Posizione"
        Me.lbPosQua.Tooltip = ""
        Me.lbPosQua.UseMnemonic = False
        '
        'lbPosDescr
        '
        Me.lbPosDescr.AutoSize = True
        Me.lbPosDescr.BackColor = System.Drawing.Color.Transparent
        Me.lbPosDescr.Location = New System.Drawing.Point(155, 111)
        Me.lbPosDescr.Name = "lbPosDescr"
        Me.lbPosDescr.NTSDbField = ""
        Me.lbPosDescr.Size = New System.Drawing.Size(51, 13)
        Me.lbPosDescr.TabIndex = 18
        Me.lbPosDescr.Text = "Posizione"
        Me.lbPosDescr.Tooltip = ""
        Me.lbPosDescr.UseMnemonic = False
        '
        'lbPosArt
        '
        Me.lbPosArt.AutoSize = True
        Me.lbPosArt.BackColor = System.Drawing.Color.Transparent
        Me.lbPosArt.Location = New System.Drawing.Point(155, 89)
        Me.lbPosArt.Name = "lbPosArt"
        Me.lbPosArt.NTSDbField = ""
        Me.lbPosArt.Size = New System.Drawing.Size(51, 13)
        Me.lbPosArt.TabIndex = 17
        Me.lbPosArt.Text = "Posizione"
        Me.lbPosArt.Tooltip = ""
        Me.lbPosArt.UseMnemonic = False
        '
        'edPosArt
        '
        Me.edPosArt.Cursor = System.Windows.Forms.Cursors.Default
        Me.edPosArt.EditValue = "1"
        Me.edPosArt.Enabled = False
        Me.edPosArt.Location = New System.Drawing.Point(210, 86)
        Me.edPosArt.Name = "edPosArt"
        Me.edPosArt.NTSDbField = ""
        Me.edPosArt.NTSFormat = "0"
        Me.edPosArt.NTSForzaVisZoom = False
        Me.edPosArt.NTSOldValue = "1"
        Me.edPosArt.Properties.Appearance.Options.UseTextOptions = True
        Me.edPosArt.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edPosArt.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edPosArt.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edPosArt.Properties.AutoHeight = False
        Me.edPosArt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edPosArt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edPosArt.Size = New System.Drawing.Size(37, 20)
        Me.edPosArt.TabIndex = 16
        '
        'edPosPre
        '
        Me.edPosPre.Cursor = System.Windows.Forms.Cursors.Default
        Me.edPosPre.EditValue = "1"
        Me.edPosPre.Enabled = False
        Me.edPosPre.Location = New System.Drawing.Point(210, 176)
        Me.edPosPre.Name = "edPosPre"
        Me.edPosPre.NTSDbField = ""
        Me.edPosPre.NTSFormat = "0"
        Me.edPosPre.NTSForzaVisZoom = False
        Me.edPosPre.NTSOldValue = "1"
        Me.edPosPre.Properties.Appearance.Options.UseTextOptions = True
        Me.edPosPre.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edPosPre.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edPosPre.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edPosPre.Properties.AutoHeight = False
        Me.edPosPre.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edPosPre.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edPosPre.Size = New System.Drawing.Size(37, 20)
        Me.edPosPre.TabIndex = 15
        '
        'edPosQua
        '
        Me.edPosQua.Cursor = System.Windows.Forms.Cursors.Default
        Me.edPosQua.EditValue = "1"
        Me.edPosQua.Enabled = False
        Me.edPosQua.Location = New System.Drawing.Point(210, 153)
        Me.edPosQua.Name = "edPosQua"
        Me.edPosQua.NTSDbField = ""
        Me.edPosQua.NTSFormat = "0"
        Me.edPosQua.NTSForzaVisZoom = False
        Me.edPosQua.NTSOldValue = "1"
        Me.edPosQua.Properties.Appearance.Options.UseTextOptions = True
        Me.edPosQua.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edPosQua.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edPosQua.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edPosQua.Properties.AutoHeight = False
        Me.edPosQua.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edPosQua.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edPosQua.Size = New System.Drawing.Size(37, 20)
        Me.edPosQua.TabIndex = 14
        '
        'edPosDescr
        '
        Me.edPosDescr.Cursor = System.Windows.Forms.Cursors.Default
        Me.edPosDescr.EditValue = "1"
        Me.edPosDescr.Enabled = False
        Me.edPosDescr.Location = New System.Drawing.Point(210, 108)
        Me.edPosDescr.Name = "edPosDescr"
        Me.edPosDescr.NTSDbField = ""
        Me.edPosDescr.NTSFormat = "0"
        Me.edPosDescr.NTSForzaVisZoom = False
        Me.edPosDescr.NTSOldValue = "1"
        Me.edPosDescr.Properties.Appearance.Options.UseTextOptions = True
        Me.edPosDescr.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edPosDescr.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edPosDescr.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edPosDescr.Properties.AutoHeight = False
        Me.edPosDescr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edPosDescr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edPosDescr.Size = New System.Drawing.Size(37, 20)
        Me.edPosDescr.TabIndex = 13
        '
        'ckBarcodeConfez
        '
        Me.ckBarcodeConfez.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckBarcodeConfez.Location = New System.Drawing.Point(278, 64)
        Me.ckBarcodeConfez.Name = "ckBarcodeConfez"
        Me.ckBarcodeConfez.NTSCheckValue = "S"
        Me.ckBarcodeConfez.NTSUnCheckValue = "N"
        Me.ckBarcodeConfez.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckBarcodeConfez.Properties.Appearance.Options.UseBackColor = True
        Me.ckBarcodeConfez.Properties.AutoHeight = False
        Me.ckBarcodeConfez.Properties.Caption = "Rileva la quantità nel campo colli"
        Me.ckBarcodeConfez.Size = New System.Drawing.Size(182, 19)
        Me.ckBarcodeConfez.TabIndex = 12
        '
        'ckPrezzo
        '
        Me.ckPrezzo.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckPrezzo.Location = New System.Drawing.Point(20, 177)
        Me.ckPrezzo.Name = "ckPrezzo"
        Me.ckPrezzo.NTSCheckValue = "S"
        Me.ckPrezzo.NTSUnCheckValue = "N"
        Me.ckPrezzo.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckPrezzo.Properties.Appearance.Options.UseBackColor = True
        Me.ckPrezzo.Properties.AutoHeight = False
        Me.ckPrezzo.Properties.Caption = "Prezzo"
        Me.ckPrezzo.Size = New System.Drawing.Size(56, 19)
        Me.ckPrezzo.TabIndex = 10
        '
        'ckQuant
        '
        Me.ckQuant.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckQuant.EditValue = True
        Me.ckQuant.Location = New System.Drawing.Point(20, 154)
        Me.ckQuant.Name = "ckQuant"
        Me.ckQuant.NTSCheckValue = "S"
        Me.ckQuant.NTSUnCheckValue = "N"
        Me.ckQuant.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckQuant.Properties.Appearance.Options.UseBackColor = True
        Me.ckQuant.Properties.AutoHeight = False
        Me.ckQuant.Properties.Caption = "Quantità"
        Me.ckQuant.Size = New System.Drawing.Size(83, 19)
        Me.ckQuant.TabIndex = 9
        '
        'ckDescrizione
        '
        Me.ckDescrizione.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckDescrizione.EditValue = True
        Me.ckDescrizione.Location = New System.Drawing.Point(20, 109)
        Me.ckDescrizione.Name = "ckDescrizione"
        Me.ckDescrizione.NTSCheckValue = "S"
        Me.ckDescrizione.NTSUnCheckValue = "N"
        Me.ckDescrizione.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckDescrizione.Properties.Appearance.Options.UseBackColor = True
        Me.ckDescrizione.Properties.AutoHeight = False
        Me.ckDescrizione.Properties.Caption = "Descrizione"
        Me.ckDescrizione.Size = New System.Drawing.Size(83, 19)
        Me.ckDescrizione.TabIndex = 8
        '
        'lbCinque
        '
        Me.lbCinque.AutoSize = True
        Me.lbCinque.BackColor = System.Drawing.Color.Transparent
        Me.lbCinque.Location = New System.Drawing.Point(4, 179)
        Me.lbCinque.Name = "lbCinque"
        Me.lbCinque.NTSDbField = ""
        Me.lbCinque.Size = New System.Drawing.Size(17, 13)
        Me.lbCinque.TabIndex = 7
        Me.lbCinque.Text = "5."
        Me.lbCinque.Tooltip = ""
        Me.lbCinque.UseMnemonic = False
        '
        'lbQuattro
        '
        Me.lbQuattro.AutoSize = True
        Me.lbQuattro.BackColor = System.Drawing.Color.Transparent
        Me.lbQuattro.Location = New System.Drawing.Point(4, 156)
        Me.lbQuattro.Name = "lbQuattro"
        Me.lbQuattro.NTSDbField = ""
        Me.lbQuattro.Size = New System.Drawing.Size(17, 13)
        Me.lbQuattro.TabIndex = 6
        Me.lbQuattro.Text = "4."
        Me.lbQuattro.Tooltip = ""
        Me.lbQuattro.UseMnemonic = False
        '
        'lbDue
        '
        Me.lbDue.AutoSize = True
        Me.lbDue.BackColor = System.Drawing.Color.Transparent
        Me.lbDue.Location = New System.Drawing.Point(4, 111)
        Me.lbDue.Name = "lbDue"
        Me.lbDue.NTSDbField = ""
        Me.lbDue.Size = New System.Drawing.Size(17, 13)
        Me.lbDue.TabIndex = 5
        Me.lbDue.Text = "2."
        Me.lbDue.Tooltip = ""
        Me.lbDue.UseMnemonic = False
        '
        'lbUno
        '
        Me.lbUno.AutoSize = True
        Me.lbUno.BackColor = System.Drawing.Color.Transparent
        Me.lbUno.Location = New System.Drawing.Point(4, 47)
        Me.lbUno.Name = "lbUno"
        Me.lbUno.NTSDbField = ""
        Me.lbUno.Size = New System.Drawing.Size(17, 13)
        Me.lbUno.TabIndex = 4
        Me.lbUno.Text = "1."
        Me.lbUno.Tooltip = ""
        Me.lbUno.UseMnemonic = False
        '
        'opCodarfo
        '
        Me.opCodarfo.Cursor = System.Windows.Forms.Cursors.Default
        Me.opCodarfo.Location = New System.Drawing.Point(20, 86)
        Me.opCodarfo.Name = "opCodarfo"
        Me.opCodarfo.NTSCheckValue = "S"
        Me.opCodarfo.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opCodarfo.Properties.Appearance.Options.UseBackColor = True
        Me.opCodarfo.Properties.AutoHeight = False
        Me.opCodarfo.Properties.Caption = "Cod. art. C/F."
        Me.opCodarfo.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opCodarfo.Size = New System.Drawing.Size(99, 19)
        Me.opCodarfo.TabIndex = 3
        '
        'opBarcode
        '
        Me.opBarcode.Cursor = System.Windows.Forms.Cursors.Default
        Me.opBarcode.Location = New System.Drawing.Point(20, 64)
        Me.opBarcode.Name = "opBarcode"
        Me.opBarcode.NTSCheckValue = "S"
        Me.opBarcode.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opBarcode.Properties.Appearance.Options.UseBackColor = True
        Me.opBarcode.Properties.AutoHeight = False
        Me.opBarcode.Properties.Caption = "Barcode"
        Me.opBarcode.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opBarcode.Size = New System.Drawing.Size(66, 19)
        Me.opBarcode.TabIndex = 2
        '
        'opCodart
        '
        Me.opCodart.Cursor = System.Windows.Forms.Cursors.Default
        Me.opCodart.EditValue = True
        Me.opCodart.Location = New System.Drawing.Point(20, 45)
        Me.opCodart.Name = "opCodart"
        Me.opCodart.NTSCheckValue = "S"
        Me.opCodart.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opCodart.Properties.Appearance.Options.UseBackColor = True
        Me.opCodart.Properties.AutoHeight = False
        Me.opCodart.Properties.Caption = "Cod. articolo"
        Me.opCodart.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opCodart.Size = New System.Drawing.Size(89, 19)
        Me.opCodart.TabIndex = 1
        '
        'lbNomeFile
        '
        Me.lbNomeFile.AutoSize = True
        Me.lbNomeFile.BackColor = System.Drawing.Color.Transparent
        Me.lbNomeFile.Location = New System.Drawing.Point(5, 57)
        Me.lbNomeFile.Name = "lbNomeFile"
        Me.lbNomeFile.NTSDbField = ""
        Me.lbNomeFile.Size = New System.Drawing.Size(104, 13)
        Me.lbNomeFile.TabIndex = 8
        Me.lbNomeFile.Text = "Percorso e nome file"
        Me.lbNomeFile.Tooltip = ""
        Me.lbNomeFile.UseMnemonic = False
        '
        'ckSilent
        '
        Me.ckSilent.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckSilent.Location = New System.Drawing.Point(213, 86)
        Me.ckSilent.Name = "ckSilent"
        Me.ckSilent.NTSCheckValue = "S"
        Me.ckSilent.NTSUnCheckValue = "N"
        Me.ckSilent.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckSilent.Properties.Appearance.Options.UseBackColor = True
        Me.ckSilent.Properties.AutoHeight = False
        Me.ckSilent.Properties.Caption = "Lancia il comando in modalità nascosta"
        Me.ckSilent.Size = New System.Drawing.Size(212, 19)
        Me.ckSilent.TabIndex = 10
        '
        'ckShowLog
        '
        Me.ckShowLog.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckShowLog.Location = New System.Drawing.Point(213, 146)
        Me.ckShowLog.Name = "ckShowLog"
        Me.ckShowLog.NTSCheckValue = "S"
        Me.ckShowLog.NTSUnCheckValue = "N"
        Me.ckShowLog.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckShowLog.Properties.Appearance.Options.UseBackColor = True
        Me.ckShowLog.Properties.AutoHeight = False
        Me.ckShowLog.Properties.Caption = "Visualizza file log con gli errori di importazione"
        Me.ckShowLog.Size = New System.Drawing.Size(247, 19)
        Me.ckShowLog.TabIndex = 13
        '
        'edNomeFile
        '
        Me.edNomeFile.Cursor = System.Windows.Forms.Cursors.Default
        Me.edNomeFile.Location = New System.Drawing.Point(116, 54)
        Me.edNomeFile.Name = "edNomeFile"
        Me.edNomeFile.NTSDbField = ""
        Me.edNomeFile.NTSForzaVisZoom = False
        Me.edNomeFile.NTSOldValue = ""
        Me.edNomeFile.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edNomeFile.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edNomeFile.Properties.AutoHeight = False
        Me.edNomeFile.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edNomeFile.Properties.MaxLength = 65536
        Me.edNomeFile.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edNomeFile.Size = New System.Drawing.Size(358, 20)
        Me.edNomeFile.TabIndex = 7
        '
        'ckDelFile
        '
        Me.ckDelFile.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckDelFile.Location = New System.Drawing.Point(213, 106)
        Me.ckDelFile.Name = "ckDelFile"
        Me.ckDelFile.NTSCheckValue = "S"
        Me.ckDelFile.NTSUnCheckValue = "N"
        Me.ckDelFile.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckDelFile.Properties.Appearance.Options.UseBackColor = True
        Me.ckDelFile.Properties.AutoHeight = False
        Me.ckDelFile.Properties.Caption = "Elimina il file a fine acquisizione"
        Me.ckDelFile.Size = New System.Drawing.Size(173, 19)
        Me.ckDelFile.TabIndex = 11
        '
        'ckIgnore1rk
        '
        Me.ckIgnore1rk.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckIgnore1rk.Location = New System.Drawing.Point(213, 126)
        Me.ckIgnore1rk.Name = "ckIgnore1rk"
        Me.ckIgnore1rk.NTSCheckValue = "S"
        Me.ckIgnore1rk.NTSUnCheckValue = "N"
        Me.ckIgnore1rk.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckIgnore1rk.Properties.Appearance.Options.UseBackColor = True
        Me.ckIgnore1rk.Properties.AutoHeight = False
        Me.ckIgnore1rk.Properties.Caption = "Ignora primo record"
        Me.ckIgnore1rk.Size = New System.Drawing.Size(125, 19)
        Me.ckIgnore1rk.TabIndex = 12
        '
        'cmdNomeFile
        '
        Me.cmdNomeFile.ImageText = ""
        Me.cmdNomeFile.Location = New System.Drawing.Point(480, 55)
        Me.cmdNomeFile.Name = "cmdNomeFile"
        Me.cmdNomeFile.NTSContextMenu = Nothing
        Me.cmdNomeFile.Size = New System.Drawing.Size(25, 20)
        Me.cmdNomeFile.TabIndex = 6
        Me.cmdNomeFile.Text = "..."
        '
        'tpExport
        '
        Me.tpExport.AllowDrop = True
        Me.tpExport.Controls.Add(Me.pnExport)
        Me.tpExport.Enable = True
        Me.tpExport.Name = "tpExport"
        Me.tpExport.Size = New System.Drawing.Size(508, 541)
        Me.tpExport.Text = "Esportazione righe"
        '
        'pnExport
        '
        Me.pnExport.AllowDrop = True
        Me.pnExport.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnExport.Appearance.Options.UseBackColor = True
        Me.pnExport.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnExport.Controls.Add(Me.ckTipoRigaE)
        Me.pnExport.Controls.Add(Me.edQtaTagliaE)
        Me.pnExport.Controls.Add(Me.edQtaMatrE)
        Me.pnExport.Controls.Add(Me.edTagliaE)
        Me.pnExport.Controls.Add(Me.edMatrE)
        Me.pnExport.Controls.Add(Me.lbQtaTagliaE)
        Me.pnExport.Controls.Add(Me.lbTagliaE)
        Me.pnExport.Controls.Add(Me.ckTagliaE)
        Me.pnExport.Controls.Add(Me.lbQtaMatE)
        Me.pnExport.Controls.Add(Me.lbMatrE)
        Me.pnExport.Controls.Add(Me.ckMatricE)
        Me.pnExport.Controls.Add(Me.cmdCancellaE)
        Me.pnExport.Controls.Add(Me.ckExecuteE)
        Me.pnExport.Controls.Add(Me.grExport)
        Me.pnExport.Controls.Add(Me.frmTipofileE)
        Me.pnExport.Controls.Add(Me.lbNomeFileE)
        Me.pnExport.Controls.Add(Me.lbCommandE)
        Me.pnExport.Controls.Add(Me.ckSilentE)
        Me.pnExport.Controls.Add(Me.ckRimuoviVbcrlf)
        Me.pnExport.Controls.Add(Me.ckShowLogE)
        Me.pnExport.Controls.Add(Me.edNomeFileE)
        Me.pnExport.Controls.Add(Me.cmdCommandE)
        Me.pnExport.Controls.Add(Me.cmdNomeFileE)
        Me.pnExport.Controls.Add(Me.ckGenTracciatoE)
        Me.pnExport.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnExport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnExport.Location = New System.Drawing.Point(0, 0)
        Me.pnExport.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.pnExport.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnExport.Name = "pnExport"
        Me.pnExport.NTSActiveTrasparency = True
        Me.pnExport.Size = New System.Drawing.Size(508, 541)
        Me.pnExport.TabIndex = 26
        Me.pnExport.Text = "SolnonexPanel1"
        '
        'ckTipoRigaE
        '
        Me.ckTipoRigaE.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckTipoRigaE.Location = New System.Drawing.Point(367, 99)
        Me.ckTipoRigaE.Name = "ckTipoRigaE"
        Me.ckTipoRigaE.NTSCheckValue = "S"
        Me.ckTipoRigaE.NTSUnCheckValue = "N"
        Me.ckTipoRigaE.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckTipoRigaE.Properties.Appearance.Options.UseBackColor = True
        Me.ckTipoRigaE.Properties.AutoHeight = False
        Me.ckTipoRigaE.Properties.Caption = "Inserisci tipo riga"
        Me.ckTipoRigaE.Size = New System.Drawing.Size(109, 19)
        Me.ckTipoRigaE.TabIndex = 64
        '
        'edQtaTagliaE
        '
        Me.edQtaTagliaE.Cursor = System.Windows.Forms.Cursors.Default
        Me.edQtaTagliaE.EditValue = "1"
        Me.edQtaTagliaE.Enabled = False
        Me.edQtaTagliaE.Location = New System.Drawing.Point(324, 520)
        Me.edQtaTagliaE.Name = "edQtaTagliaE"
        Me.edQtaTagliaE.NTSDbField = ""
        Me.edQtaTagliaE.NTSFormat = "0"
        Me.edQtaTagliaE.NTSForzaVisZoom = False
        Me.edQtaTagliaE.NTSOldValue = "1"
        Me.edQtaTagliaE.Properties.Appearance.Options.UseTextOptions = True
        Me.edQtaTagliaE.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edQtaTagliaE.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edQtaTagliaE.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edQtaTagliaE.Properties.AutoHeight = False
        Me.edQtaTagliaE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edQtaTagliaE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edQtaTagliaE.Size = New System.Drawing.Size(42, 20)
        Me.edQtaTagliaE.TabIndex = 52
        '
        'edQtaMatrE
        '
        Me.edQtaMatrE.Cursor = System.Windows.Forms.Cursors.Default
        Me.edQtaMatrE.EditValue = "1"
        Me.edQtaMatrE.Enabled = False
        Me.edQtaMatrE.Location = New System.Drawing.Point(324, 497)
        Me.edQtaMatrE.Name = "edQtaMatrE"
        Me.edQtaMatrE.NTSDbField = ""
        Me.edQtaMatrE.NTSFormat = "0"
        Me.edQtaMatrE.NTSForzaVisZoom = False
        Me.edQtaMatrE.NTSOldValue = "1"
        Me.edQtaMatrE.Properties.Appearance.Options.UseTextOptions = True
        Me.edQtaMatrE.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edQtaMatrE.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edQtaMatrE.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edQtaMatrE.Properties.AutoHeight = False
        Me.edQtaMatrE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edQtaMatrE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edQtaMatrE.Size = New System.Drawing.Size(42, 20)
        Me.edQtaMatrE.TabIndex = 51
        '
        'edTagliaE
        '
        Me.edTagliaE.Cursor = System.Windows.Forms.Cursors.Default
        Me.edTagliaE.EditValue = "1"
        Me.edTagliaE.Enabled = False
        Me.edTagliaE.Location = New System.Drawing.Point(204, 520)
        Me.edTagliaE.Name = "edTagliaE"
        Me.edTagliaE.NTSDbField = ""
        Me.edTagliaE.NTSFormat = "0"
        Me.edTagliaE.NTSForzaVisZoom = False
        Me.edTagliaE.NTSOldValue = "1"
        Me.edTagliaE.Properties.Appearance.Options.UseTextOptions = True
        Me.edTagliaE.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edTagliaE.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTagliaE.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTagliaE.Properties.AutoHeight = False
        Me.edTagliaE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTagliaE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edTagliaE.Size = New System.Drawing.Size(42, 20)
        Me.edTagliaE.TabIndex = 50
    End Sub

End Class
