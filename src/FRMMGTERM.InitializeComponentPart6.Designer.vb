Option Strict Off
Option Explicit On 
Imports System.ComponentModel
Imports System.IO

Imports SytaVan.CAPPEnum
Imports SytaVan.CFCHIAMENTOPROCEDURE

Partial Public Class FRMMGTERM
    Inherits FRM__CHIL

    Private Sub InitializeComponentPart6()
        '
        'grvImport
        '
        Me.grvImport.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.grvImport.OptionsView.ShowGroupPanel = False
        Me.grvImport.RowHeight = 14
        '
        'xx_nomei
        '
        Me.xx_nomei.AppearanceCell.Options.UseBackColor = True
        Me.xx_nomei.AppearanceCell.Options.UseTextOptions = True
        Me.xx_nomei.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.xx_nomei.Caption = "Colonna"
        Me.xx_nomei.Enabled = True
        Me.xx_nomei.FieldName = "xx_nomei"
        Me.xx_nomei.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_nomei.Name = "xx_nomei"
        Me.xx_nomei.NTSRepositoryComboBox = Nothing
        Me.xx_nomei.NTSRepositoryItemCheck = Nothing
        Me.xx_nomei.NTSRepositoryItemMemo = Nothing
        Me.xx_nomei.NTSRepositoryItemText = Nothing
        Me.xx_nomei.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_nomei.OptionsFilter.AllowFilter = False
        Me.xx_nomei.Visible = True
        Me.xx_nomei.VisibleIndex = 0
        '
        'xx_posi
        '
        Me.xx_posi.AppearanceCell.Options.UseBackColor = True
        Me.xx_posi.AppearanceCell.Options.UseTextOptions = True
        Me.xx_posi.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.xx_posi.Caption = "Posizione"
        Me.xx_posi.Enabled = True
        Me.xx_posi.FieldName = "xx_posi"
        Me.xx_posi.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_posi.Name = "xx_posi"
        Me.xx_posi.NTSRepositoryComboBox = Nothing
        Me.xx_posi.NTSRepositoryItemCheck = Nothing
        Me.xx_posi.NTSRepositoryItemMemo = Nothing
        Me.xx_posi.NTSRepositoryItemText = Nothing
        Me.xx_posi.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_posi.OptionsFilter.AllowFilter = False
        Me.xx_posi.Visible = True
        Me.xx_posi.VisibleIndex = 1
        '
        'xx_luni
        '
        Me.xx_luni.AppearanceCell.Options.UseBackColor = True
        Me.xx_luni.AppearanceCell.Options.UseTextOptions = True
        Me.xx_luni.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.xx_luni.Caption = "Lunghezza"
        Me.xx_luni.Enabled = True
        Me.xx_luni.FieldName = "xx_luni"
        Me.xx_luni.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_luni.Name = "xx_luni"
        Me.xx_luni.NTSRepositoryComboBox = Nothing
        Me.xx_luni.NTSRepositoryItemCheck = Nothing
        Me.xx_luni.NTSRepositoryItemMemo = Nothing
        Me.xx_luni.NTSRepositoryItemText = Nothing
        Me.xx_luni.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_luni.OptionsFilter.AllowFilter = False
        Me.xx_luni.Visible = True
        Me.xx_luni.VisibleIndex = 2
        '
        'xx_divi
        '
        Me.xx_divi.AppearanceCell.Options.UseBackColor = True
        Me.xx_divi.AppearanceCell.Options.UseTextOptions = True
        Me.xx_divi.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.xx_divi.Caption = "Dividi per"
        Me.xx_divi.Enabled = True
        Me.xx_divi.FieldName = "xx_divi"
        Me.xx_divi.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_divi.Name = "xx_divi"
        Me.xx_divi.NTSRepositoryComboBox = Nothing
        Me.xx_divi.NTSRepositoryItemCheck = Nothing
        Me.xx_divi.NTSRepositoryItemMemo = Nothing
        Me.xx_divi.NTSRepositoryItemText = Nothing
        Me.xx_divi.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_divi.OptionsFilter.AllowFilter = False
        Me.xx_divi.Visible = True
        Me.xx_divi.VisibleIndex = 3
        '
        'frmTipofileI
        '
        Me.frmTipofileI.AllowDrop = True
        Me.frmTipofileI.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.frmTipofileI.Appearance.Options.UseBackColor = True
        Me.frmTipofileI.Controls.Add(Me.edDecSepI)
        Me.frmTipofileI.Controls.Add(Me.lbDecSepI)
        Me.frmTipofileI.Controls.Add(Me.edSepFieldI)
        Me.frmTipofileI.Controls.Add(Me.opDelimI)
        Me.frmTipofileI.Controls.Add(Me.opFixedI)
        Me.frmTipofileI.Cursor = System.Windows.Forms.Cursors.Default
        Me.frmTipofileI.Location = New System.Drawing.Point(3, 66)
        Me.frmTipofileI.Name = "frmTipofileI"
        Me.frmTipofileI.Size = New System.Drawing.Size(153, 102)
        Me.frmTipofileI.TabIndex = 31
        Me.frmTipofileI.Text = "Tipo file"
        '
        'edDecSepI
        '
        Me.edDecSepI.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDecSepI.EditValue = ","
        Me.edDecSepI.Location = New System.Drawing.Point(118, 73)
        Me.edDecSepI.Name = "edDecSepI"
        Me.edDecSepI.NTSDbField = ""
        Me.edDecSepI.NTSForzaVisZoom = False
        Me.edDecSepI.NTSOldValue = ","
        Me.edDecSepI.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDecSepI.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDecSepI.Properties.AutoHeight = False
        Me.edDecSepI.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edDecSepI.Properties.MaxLength = 65536
        Me.edDecSepI.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDecSepI.Size = New System.Drawing.Size(24, 20)
        Me.edDecSepI.TabIndex = 10
        '
        'lbDecSepI
        '
        Me.lbDecSepI.AutoSize = True
        Me.lbDecSepI.BackColor = System.Drawing.Color.Transparent
        Me.lbDecSepI.Location = New System.Drawing.Point(5, 76)
        Me.lbDecSepI.Name = "lbDecSepI"
        Me.lbDecSepI.NTSDbField = ""
        Me.lbDecSepI.Size = New System.Drawing.Size(105, 13)
        Me.lbDecSepI.TabIndex = 9
        Me.lbDecSepI.Text = "Separatore decimale"
        Me.lbDecSepI.Tooltip = ""
        Me.lbDecSepI.UseMnemonic = False
        '
        'edSepFieldI
        '
        Me.edSepFieldI.Cursor = System.Windows.Forms.Cursors.Default
        Me.edSepFieldI.EditValue = ";"
        Me.edSepFieldI.Enabled = False
        Me.edSepFieldI.Location = New System.Drawing.Point(118, 47)
        Me.edSepFieldI.Name = "edSepFieldI"
        Me.edSepFieldI.NTSDbField = ""
        Me.edSepFieldI.NTSForzaVisZoom = False
        Me.edSepFieldI.NTSOldValue = ";"
        Me.edSepFieldI.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edSepFieldI.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edSepFieldI.Properties.AutoHeight = False
        Me.edSepFieldI.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edSepFieldI.Properties.MaxLength = 65536
        Me.edSepFieldI.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edSepFieldI.Size = New System.Drawing.Size(24, 20)
        Me.edSepFieldI.TabIndex = 2
        '
        'opDelimI
        '
        Me.opDelimI.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opDelimI.Location = New System.Drawing.Point(5, 48)
        Me.opDelimI.Name = "opDelimI"
        Me.opDelimI.NTSCheckValue = "S"
        Me.opDelimI.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opDelimI.Properties.Appearance.Options.UseBackColor = True
        Me.opDelimI.Properties.AutoHeight = False
        Me.opDelimI.Properties.Caption = "Separat. di campo"
        Me.opDelimI.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opDelimI.Size = New System.Drawing.Size(115, 19)
        Me.opDelimI.TabIndex = 1
        '
        'opFixedI
        '
        Me.opFixedI.Cursor = System.Windows.Forms.Cursors.Default
        Me.opFixedI.EditValue = True
        Me.opFixedI.Location = New System.Drawing.Point(5, 23)
        Me.opFixedI.Name = "opFixedI"
        Me.opFixedI.NTSCheckValue = "S"
        Me.opFixedI.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opFixedI.Properties.Appearance.Options.UseBackColor = True
        Me.opFixedI.Properties.AutoHeight = False
        Me.opFixedI.Properties.Caption = "Posizioni fisse"
        Me.opFixedI.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opFixedI.Size = New System.Drawing.Size(99, 19)
        Me.opFixedI.TabIndex = 0
        '
        'ckProvvI
        '
        Me.ckProvvI.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckProvvI.Location = New System.Drawing.Point(367, 164)
        Me.ckProvvI.Name = "ckProvvI"
        Me.ckProvvI.NTSCheckValue = "S"
        Me.ckProvvI.NTSUnCheckValue = "N"
        Me.ckProvvI.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckProvvI.Properties.Appearance.Options.UseBackColor = True
        Me.ckProvvI.Properties.AutoHeight = False
        Me.ckProvvI.Properties.Caption = "Ricalcola provvigioni"
        Me.ckProvvI.Size = New System.Drawing.Size(128, 19)
        Me.ckProvvI.TabIndex = 39
        '
        'lbNomeFileI
        '
        Me.lbNomeFileI.AutoSize = True
        Me.lbNomeFileI.BackColor = System.Drawing.Color.Transparent
        Me.lbNomeFileI.Location = New System.Drawing.Point(3, 36)
        Me.lbNomeFileI.Name = "lbNomeFileI"
        Me.lbNomeFileI.NTSDbField = ""
        Me.lbNomeFileI.Size = New System.Drawing.Size(104, 13)
        Me.lbNomeFileI.TabIndex = 30
        Me.lbNomeFileI.Text = "Percorso e nome file"
        Me.lbNomeFileI.Tooltip = ""
        Me.lbNomeFileI.UseMnemonic = False
        '
        'ckScontiI
        '
        Me.ckScontiI.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckScontiI.Location = New System.Drawing.Point(265, 164)
        Me.ckScontiI.Name = "ckScontiI"
        Me.ckScontiI.NTSCheckValue = "S"
        Me.ckScontiI.NTSUnCheckValue = "N"
        Me.ckScontiI.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckScontiI.Properties.Appearance.Options.UseBackColor = True
        Me.ckScontiI.Properties.AutoHeight = False
        Me.ckScontiI.Properties.Caption = "Ricalcola sconti"
        Me.ckScontiI.Size = New System.Drawing.Size(97, 19)
        Me.ckScontiI.TabIndex = 38
        '
        'ckSilentI
        '
        Me.ckSilentI.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckSilentI.Enabled = False
        Me.ckSilentI.Location = New System.Drawing.Point(162, 66)
        Me.ckSilentI.Name = "ckSilentI"
        Me.ckSilentI.NTSCheckValue = "S"
        Me.ckSilentI.NTSUnCheckValue = "N"
        Me.ckSilentI.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckSilentI.Properties.Appearance.Options.UseBackColor = True
        Me.ckSilentI.Properties.AutoHeight = False
        Me.ckSilentI.Properties.Caption = "Lancia il comando in modalità nascosta"
        Me.ckSilentI.Size = New System.Drawing.Size(212, 19)
        Me.ckSilentI.TabIndex = 32
        '
        'ckPrezziI
        '
        Me.ckPrezziI.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ckPrezziI.Location = New System.Drawing.Point(162, 164)
        Me.ckPrezziI.Name = "ckPrezziI"
        Me.ckPrezziI.NTSCheckValue = "S"
        Me.ckPrezziI.NTSUnCheckValue = "N"
        Me.ckPrezziI.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckPrezziI.Properties.Appearance.Options.UseBackColor = True
        Me.ckPrezziI.Properties.AutoHeight = False
        Me.ckPrezziI.Properties.Caption = "Ricalcola prezzi"
        Me.ckPrezziI.Size = New System.Drawing.Size(97, 19)
        Me.ckPrezziI.TabIndex = 37
        '
        'edNomeFileI
        '
        Me.edNomeFileI.Cursor = System.Windows.Forms.Cursors.Default
        Me.edNomeFileI.Location = New System.Drawing.Point(121, 33)
        Me.edNomeFileI.Name = "edNomeFileI"
        Me.edNomeFileI.NTSDbField = ""
        Me.edNomeFileI.NTSForzaVisZoom = False
        Me.edNomeFileI.NTSOldValue = ""
        Me.edNomeFileI.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edNomeFileI.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edNomeFileI.Properties.AutoHeight = False
        Me.edNomeFileI.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edNomeFileI.Properties.MaxLength = 65536
        Me.edNomeFileI.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edNomeFileI.Size = New System.Drawing.Size(343, 20)
        Me.edNomeFileI.TabIndex = 29
        '
        'ckDelFileI
        '
        Me.ckDelFileI.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckDelFileI.Location = New System.Drawing.Point(162, 89)
        Me.ckDelFileI.Name = "ckDelFileI"
        Me.ckDelFileI.NTSCheckValue = "S"
        Me.ckDelFileI.NTSUnCheckValue = "N"
        Me.ckDelFileI.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckDelFileI.Properties.Appearance.Options.UseBackColor = True
        Me.ckDelFileI.Properties.AutoHeight = False
        Me.ckDelFileI.Properties.Caption = "Elimina il file a fine acquisizione"
        Me.ckDelFileI.Size = New System.Drawing.Size(173, 19)
        Me.ckDelFileI.TabIndex = 33
        '
        'lbCommandI
        '
        Me.lbCommandI.BackColor = System.Drawing.Color.Transparent
        Me.lbCommandI.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbCommandI.Location = New System.Drawing.Point(121, 4)
        Me.lbCommandI.Name = "lbCommandI"
        Me.lbCommandI.NTSDbField = ""
        Me.lbCommandI.Size = New System.Drawing.Size(343, 20)
        Me.lbCommandI.TabIndex = 26
        Me.lbCommandI.Tooltip = ""
        Me.lbCommandI.UseMnemonic = False
        '
        'cmdNomeFileI
        '
        Me.cmdNomeFileI.ImageText = ""
        Me.cmdNomeFileI.Location = New System.Drawing.Point(470, 33)
        Me.cmdNomeFileI.Name = "cmdNomeFileI"
        Me.cmdNomeFileI.NTSContextMenu = Nothing
        Me.cmdNomeFileI.Size = New System.Drawing.Size(25, 20)
        Me.cmdNomeFileI.TabIndex = 28
        Me.cmdNomeFileI.Text = "..."
        '
        'ckShowLogI
        '
        Me.ckShowLogI.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckShowLogI.Location = New System.Drawing.Point(162, 140)
        Me.ckShowLogI.Name = "ckShowLogI"
        Me.ckShowLogI.NTSCheckValue = "S"
        Me.ckShowLogI.NTSUnCheckValue = "N"
        Me.ckShowLogI.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckShowLogI.Properties.Appearance.Options.UseBackColor = True
        Me.ckShowLogI.Properties.AutoHeight = False
        Me.ckShowLogI.Properties.Caption = "Visualizza file log con gli errori di importazione"
        Me.ckShowLogI.Size = New System.Drawing.Size(247, 19)
        Me.ckShowLogI.TabIndex = 35
        '
        'ckIgnore1rkI
        '
        Me.ckIgnore1rkI.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckIgnore1rkI.Location = New System.Drawing.Point(162, 114)
        Me.ckIgnore1rkI.Name = "ckIgnore1rkI"
        Me.ckIgnore1rkI.NTSCheckValue = "S"
        Me.ckIgnore1rkI.NTSUnCheckValue = "N"
        Me.ckIgnore1rkI.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckIgnore1rkI.Properties.Appearance.Options.UseBackColor = True
        Me.ckIgnore1rkI.Properties.AutoHeight = False
        Me.ckIgnore1rkI.Properties.Caption = "Ignora primo record"
        Me.ckIgnore1rkI.Size = New System.Drawing.Size(125, 19)
        Me.ckIgnore1rkI.TabIndex = 34
        '
        'cmdCommandI
        '
        Me.cmdCommandI.Enabled = False
        Me.cmdCommandI.ImageText = ""
        Me.cmdCommandI.Location = New System.Drawing.Point(470, 4)
        Me.cmdCommandI.Name = "cmdCommandI"
        Me.cmdCommandI.NTSContextMenu = Nothing
        Me.cmdCommandI.Size = New System.Drawing.Size(25, 20)
        Me.cmdCommandI.TabIndex = 27
        Me.cmdCommandI.Text = "..."
        '
        'lbNota
        '
        Me.lbNota.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbNota.BackColor = System.Drawing.Color.Transparent
        Me.lbNota.Location = New System.Drawing.Point(520, 525)
        Me.lbNota.Name = "lbNota"
        Me.lbNota.NTSDbField = ""
        Me.lbNota.Size = New System.Drawing.Size(117, 39)
        Me.lbNota.TabIndex = 11
        Me.lbNota.Text = "Se la quantità non è selezionata viene considerata pari a 1"
        Me.lbNota.Tooltip = ""
        Me.lbNota.UseMnemonic = False
        '
        'lbAvviso
        '
        Me.lbAvviso.BackColor = System.Drawing.Color.Transparent
        Me.lbAvviso.Location = New System.Drawing.Point(520, 396)
        Me.lbAvviso.Name = "lbAvviso"
        Me.lbAvviso.NTSDbField = ""
        Me.lbAvviso.Size = New System.Drawing.Size(117, 119)
        Me.lbAvviso.TabIndex = 12
        Me.lbAvviso.Text = "L'esportazione o importazione di matricole o taglie prevede l'inserimento all'ini" & _
            "zio di ogni riga del tipo riga:" & ChrW(13) & ChrW(10) & "1 - Riga normale" & ChrW(13) & ChrW(10) & "2 - Dettaglio matr" & _
            "icole" & ChrW(13) & ChrW(10) & "3 - Dettaglio taglie"
        Me.lbAvviso.Tooltip = ""
        Me.lbAvviso.UseMnemonic = False
        '
        'cmdAggiorna
        '
        Me.cmdAggiorna.ImageText = ""
        Me.cmdAggiorna.Location = New System.Drawing.Point(362, 9)
        Me.cmdAggiorna.Name = "cmdAggiorna"
        Me.cmdAggiorna.NTSContextMenu = Nothing
        Me.cmdAggiorna.Size = New System.Drawing.Size(70, 23)
        Me.cmdAggiorna.TabIndex = 520
        Me.cmdAggiorna.Text = "Aggiorna"
        '
        'FRMMGTERM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(638, 571)
        Me.Controls.Add(Me.lbAvviso)
        Me.Controls.Add(Me.pnMain)
        Me.Controls.Add(Me.cmdAnnulla)
        Me.Controls.Add(Me.cmdOk)
        Me.Controls.Add(Me.lbNota)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRMMGTERM"
        Me.Text = "IMPOSTAZIONI FILE TERMINALE"
        CType(Me.ckExecute.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnMain.ResumeLayout(False)
        CType(Me.tcImport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tcImport.ResumeLayout(False)
        Me.tpTerminale.ResumeLayout(False)
        CType(Me.NtsPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NtsPanel1.ResumeLayout(False)
        Me.NtsPanel1.PerformLayout()
        CType(Me.cbImpostaFile.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.frmTipofile, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frmTipofile.ResumeLayout(False)
        Me.frmTipofile.PerformLayout()
        CType(Me.edDecSep.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edSepField.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opDelim.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opFixed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.frmCampi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frmCampi.ResumeLayout(False)
        Me.frmCampi.PerformLayout()
        CType(Me.opCodartBarcodeCodarfo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDatconsA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDatconsDa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edPosDatcons.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckDatcons.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDesintA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDesintDa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edPosDesint.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckDesint.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDivSc6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edSc6A.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edSc6Da.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edPosSc6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckSconto6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDivSc5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edSc5A.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edSc5Da.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edPosSc5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckSconto5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDivSc4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edSc4A.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edSc4Da.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edPosSc4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckSconto4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDivSc3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edSc3A.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edSc3Da.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edPosSc3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckSconto3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDivSc2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edSc2A.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edSc2Da.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edPosSc2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckSconto2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDivSc1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edSc1A.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edSc1Da.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edPosSc1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckSconto1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDivPrezzo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDivQuant.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edPreA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edPreDa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edQuantA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edQuantDa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDescrA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDescrDa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edArtA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edArtDa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edPosArt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edPosPre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edPosQua.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edPosDescr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckBarcodeConfez.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckPrezzo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckQuant.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckDescrizione.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opCodarfo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opBarcode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opCodart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckSilent.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckShowLog.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edNomeFile.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckDelFile.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckIgnore1rk.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpExport.ResumeLayout(False)
        CType(Me.pnExport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnExport.ResumeLayout(False)
        Me.pnExport.PerformLayout()
        CType(Me.ckTipoRigaE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edQtaTagliaE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edQtaMatrE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTagliaE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edMatrE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckTagliaE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckMatricE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckExecuteE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grExport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvExport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.frmTipofileE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frmTipofileE.ResumeLayout(False)
        Me.frmTipofileE.PerformLayout()
        CType(Me.edSepFieldE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opDelimE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opFixedE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckSilentE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckRimuoviVbcrlf.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckShowLogE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edNomeFileE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckGenTracciatoE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpImport.ResumeLayout(False)
        CType(Me.NtsPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NtsPanel2.ResumeLayout(False)
        Me.NtsPanel2.PerformLayout()
        CType(Me.ckTipoRigaI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edQtaTagliaI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edQtaMatrI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTagliaI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edMatricI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckTagliaI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckMatricI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckExecuteI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grImport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvImport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.frmTipofileI, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frmTipofileI.ResumeLayout(False)
        Me.frmTipofileI.PerformLayout()
        CType(Me.edDecSepI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edSepFieldI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opDelimI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opFixedI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckProvvI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckScontiI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckSilentI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckPrezziI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edNomeFileI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckDelFileI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckShowLogI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckIgnore1rkI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
