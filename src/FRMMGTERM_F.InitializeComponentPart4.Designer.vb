Partial Class FRMMGTERM_F
    Inherits SytaVan.FRM__CHIL

    'NOTA: la procedura che segue è richiesta da Progettazione moduli Windows.
    'Può essere modificata in Progettazione moduli Windows.  Non modificarla
    'nell'editor del codice.

    Private Sub InitializeComponentPart4()
        '
        'ckExecuteI
        '
        Me.ckExecuteI.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckExecuteI.Location = New System.Drawing.Point(3, 1)
        Me.ckExecuteI.Name = "ckExecuteI"
        Me.ckExecuteI.NTSCheckValue = "S"
        Me.ckExecuteI.NTSUnCheckValue = "N"
        Me.ckExecuteI.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckExecuteI.Properties.Appearance.Options.UseBackColor = True
        Me.ckExecuteI.Properties.Caption = "Esegui il comando"
        Me.ckExecuteI.Size = New System.Drawing.Size(112, 19)
        Me.ckExecuteI.TabIndex = 25
        '
        'grImport
        '
        Me.grImport.EmbeddedNavigator.Name = ""
        Me.grImport.Location = New System.Drawing.Point(0, 158)
        Me.grImport.MainView = Me.grvImport
        Me.grImport.Name = "grImport"
        Me.grImport.Size = New System.Drawing.Size(502, 200)
        Me.grImport.TabIndex = 40
        Me.grImport.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvImport})
        '
        'grvImport
        '
        Me.grvImport.ActiveFilterEnabled = False
        Me.grvImport.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.xx_nomei, Me.xx_posi, Me.xx_luni, Me.xx_divi})
        Me.grvImport.Enabled = True
        Me.grvImport.GridControl = Me.grImport
        Me.grvImport.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded
        Me.grvImport.MinRowHeight = 14
        Me.grvImport.Name = "grvImport"
        Me.grvImport.NTSAllowDelete = True
        Me.grvImport.NTSAllowInsert = True
        Me.grvImport.NTSAllowUpdate = True
        Me.grvImport.NTSMenuContext = Nothing
        Me.grvImport.OptionsCustomization.AllowRowSizing = True
        Me.grvImport.OptionsFilter.AllowFilterEditor = False
        Me.grvImport.OptionsNavigation.EnterMoveNextColumn = True
        Me.grvImport.OptionsNavigation.UseTabKey = False
        Me.grvImport.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.grvImport.OptionsView.ColumnAutoWidth = False
        Me.grvImport.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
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
        Me.frmTipofileI.Location = New System.Drawing.Point(6, 44)
        Me.frmTipofileI.Name = "frmTipofileI"
        Me.frmTipofileI.Size = New System.Drawing.Size(162, 83)
        Me.frmTipofileI.TabIndex = 31
        Me.frmTipofileI.Text = "Tipo file"
        '
        'edDecSepI
        '
        Me.edDecSepI.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDecSepI.EditValue = ","
        Me.edDecSepI.Location = New System.Drawing.Point(124, 60)
        Me.edDecSepI.Name = "edDecSepI"
        Me.edDecSepI.NTSDbField = ""
        Me.edDecSepI.NTSForzaVisZoom = False
        Me.edDecSepI.NTSOldValue = ","
        Me.edDecSepI.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDecSepI.Properties.AppearanceDisabled.Options.UseForeColor = True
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
        Me.lbDecSepI.Location = New System.Drawing.Point(5, 62)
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
        Me.edSepFieldI.Location = New System.Drawing.Point(124, 39)
        Me.edSepFieldI.Name = "edSepFieldI"
        Me.edSepFieldI.NTSDbField = ""
        Me.edSepFieldI.NTSForzaVisZoom = False
        Me.edSepFieldI.NTSOldValue = ";"
        Me.edSepFieldI.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edSepFieldI.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edSepFieldI.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edSepFieldI.Properties.MaxLength = 65536
        Me.edSepFieldI.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edSepFieldI.Size = New System.Drawing.Size(24, 20)
        Me.edSepFieldI.TabIndex = 2
        '
        'opDelimI
        '
        Me.opDelimI.Cursor = System.Windows.Forms.Cursors.Default
        Me.opDelimI.Location = New System.Drawing.Point(5, 40)
        Me.opDelimI.Name = "opDelimI"
        Me.opDelimI.NTSCheckValue = "S"
        Me.opDelimI.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opDelimI.Properties.Appearance.Options.UseBackColor = True
        Me.opDelimI.Properties.Caption = "Separat. di campo"
        Me.opDelimI.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.opDelimI.Size = New System.Drawing.Size(115, 19)
        Me.opDelimI.TabIndex = 1
        '
        'opFixedI
        '
        Me.opFixedI.Cursor = System.Windows.Forms.Cursors.Default
        Me.opFixedI.EditValue = True
        Me.opFixedI.Location = New System.Drawing.Point(5, 20)
        Me.opFixedI.Name = "opFixedI"
        Me.opFixedI.NTSCheckValue = "S"
        Me.opFixedI.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opFixedI.Properties.Appearance.Options.UseBackColor = True
        Me.opFixedI.Properties.Caption = "Posizioni fisse"
        Me.opFixedI.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.opFixedI.Size = New System.Drawing.Size(99, 19)
        Me.opFixedI.TabIndex = 0
        '
        'ckProvvI
        '
        Me.ckProvvI.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckProvvI.Location = New System.Drawing.Point(379, 124)
        Me.ckProvvI.Name = "ckProvvI"
        Me.ckProvvI.NTSCheckValue = "S"
        Me.ckProvvI.NTSUnCheckValue = "N"
        Me.ckProvvI.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckProvvI.Properties.Appearance.Options.UseBackColor = True
        Me.ckProvvI.Properties.Caption = "Ricalcola provvigioni"
        Me.ckProvvI.Size = New System.Drawing.Size(123, 19)
        Me.ckProvvI.TabIndex = 39
        '
        'lbNomeFileI
        '
        Me.lbNomeFileI.AutoSize = True
        Me.lbNomeFileI.BackColor = System.Drawing.Color.Transparent
        Me.lbNomeFileI.Location = New System.Drawing.Point(3, 25)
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
        Me.ckScontiI.Location = New System.Drawing.Point(277, 124)
        Me.ckScontiI.Name = "ckScontiI"
        Me.ckScontiI.NTSCheckValue = "S"
        Me.ckScontiI.NTSUnCheckValue = "N"
        Me.ckScontiI.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckScontiI.Properties.Appearance.Options.UseBackColor = True
        Me.ckScontiI.Properties.Caption = "Ricalcola sconti"
        Me.ckScontiI.Size = New System.Drawing.Size(97, 19)
        Me.ckScontiI.TabIndex = 38
        '
        'ckSilentI
        '
        Me.ckSilentI.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckSilentI.Enabled = False
        Me.ckSilentI.Location = New System.Drawing.Point(174, 44)
        Me.ckSilentI.Name = "ckSilentI"
        Me.ckSilentI.NTSCheckValue = "S"
        Me.ckSilentI.NTSUnCheckValue = "N"
        Me.ckSilentI.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckSilentI.Properties.Appearance.Options.UseBackColor = True
        Me.ckSilentI.Properties.Caption = "Lancia il comando in modalità nascosta"
        Me.ckSilentI.Size = New System.Drawing.Size(212, 19)
        Me.ckSilentI.TabIndex = 32
        '
        'ckPrezziI
        '
        Me.ckPrezziI.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckPrezziI.Location = New System.Drawing.Point(174, 124)
        Me.ckPrezziI.Name = "ckPrezziI"
        Me.ckPrezziI.NTSCheckValue = "S"
        Me.ckPrezziI.NTSUnCheckValue = "N"
        Me.ckPrezziI.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckPrezziI.Properties.Appearance.Options.UseBackColor = True
        Me.ckPrezziI.Properties.Caption = "Ricalcola prezzi"
        Me.ckPrezziI.Size = New System.Drawing.Size(97, 19)
        Me.ckPrezziI.TabIndex = 37
        '
        'edNomeFileI
        '
        Me.edNomeFileI.Cursor = System.Windows.Forms.Cursors.Hand
        Me.edNomeFileI.Location = New System.Drawing.Point(121, 22)
        Me.edNomeFileI.Name = "edNomeFileI"
        Me.edNomeFileI.NTSDbField = ""
        Me.edNomeFileI.NTSForzaVisZoom = False
        Me.edNomeFileI.NTSOldValue = ""
        Me.edNomeFileI.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edNomeFileI.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edNomeFileI.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edNomeFileI.Properties.MaxLength = 65536
        Me.edNomeFileI.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edNomeFileI.Size = New System.Drawing.Size(343, 20)
        Me.edNomeFileI.TabIndex = 29
        '
        'ckDelFileI
        '
        Me.ckDelFileI.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckDelFileI.Location = New System.Drawing.Point(174, 64)
        Me.ckDelFileI.Name = "ckDelFileI"
        Me.ckDelFileI.NTSCheckValue = "S"
        Me.ckDelFileI.NTSUnCheckValue = "N"
        Me.ckDelFileI.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckDelFileI.Properties.Appearance.Options.UseBackColor = True
        Me.ckDelFileI.Properties.Caption = "Elimina il file a fine acquisizione"
        Me.ckDelFileI.Size = New System.Drawing.Size(173, 19)
        Me.ckDelFileI.TabIndex = 33
        '
        'lbCommandI
        '
        Me.lbCommandI.BackColor = System.Drawing.Color.Transparent
        Me.lbCommandI.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbCommandI.Location = New System.Drawing.Point(121, 0)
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
        Me.cmdNomeFileI.Location = New System.Drawing.Point(470, 22)
        Me.cmdNomeFileI.Name = "cmdNomeFileI"
        Me.cmdNomeFileI.Size = New System.Drawing.Size(25, 20)
        Me.cmdNomeFileI.TabIndex = 28
        Me.cmdNomeFileI.Text = "..."
        '
        'ckShowLogI
        '
        Me.ckShowLogI.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckShowLogI.Location = New System.Drawing.Point(174, 104)
        Me.ckShowLogI.Name = "ckShowLogI"
        Me.ckShowLogI.NTSCheckValue = "S"
        Me.ckShowLogI.NTSUnCheckValue = "N"
        Me.ckShowLogI.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckShowLogI.Properties.Appearance.Options.UseBackColor = True
        Me.ckShowLogI.Properties.Caption = "Visualizza file log con gli errori di importazione"
        Me.ckShowLogI.Size = New System.Drawing.Size(247, 19)
        Me.ckShowLogI.TabIndex = 35
        '
        'ckIgnore1rkI
        '
        Me.ckIgnore1rkI.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckIgnore1rkI.Location = New System.Drawing.Point(174, 84)
        Me.ckIgnore1rkI.Name = "ckIgnore1rkI"
        Me.ckIgnore1rkI.NTSCheckValue = "S"
        Me.ckIgnore1rkI.NTSUnCheckValue = "N"
        Me.ckIgnore1rkI.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckIgnore1rkI.Properties.Appearance.Options.UseBackColor = True
        Me.ckIgnore1rkI.Properties.Caption = "Ignora primo record"
        Me.ckIgnore1rkI.Size = New System.Drawing.Size(125, 19)
        Me.ckIgnore1rkI.TabIndex = 34
        '
        'cmdCommandI
        '
        Me.cmdCommandI.Enabled = False
        Me.cmdCommandI.ImageText = ""
        Me.cmdCommandI.Location = New System.Drawing.Point(470, 0)
        Me.cmdCommandI.Name = "cmdCommandI"
        Me.cmdCommandI.Size = New System.Drawing.Size(25, 20)
        Me.cmdCommandI.TabIndex = 27
        Me.cmdCommandI.Text = "..."
        '
        'lbAvviso
        '
        Me.lbAvviso.BackColor = System.Drawing.Color.Transparent
        Me.lbAvviso.Location = New System.Drawing.Point(530, 106)
        Me.lbAvviso.Name = "lbAvviso"
        Me.lbAvviso.NTSDbField = ""
        Me.lbAvviso.Size = New System.Drawing.Size(117, 166)
        Me.lbAvviso.TabIndex = 12
        Me.lbAvviso.Text = "L'esportazione o importazione prevede l'inserimento," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "all'inizio di ogni riga, del tipo riga:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "1 - Riga normale" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Se la quantità non è selezionata" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "viene considerata" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "pari a 1"
        Me.lbAvviso.Tooltip = ""
        Me.lbAvviso.UseMnemonic = False
        '
        'FRMMGTERM_F
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(657, 390)
        Me.Controls.Add(Me.lbAvviso)
        Me.Controls.Add(Me.pnMain)
        Me.Controls.Add(Me.cmdAnnulla)
        Me.Controls.Add(Me.cmdOk)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRMMGTERM_F"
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
        CType(Me.cbCampi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDatconsA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDatconsDa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edPosDatcons.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckDatcons.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDesintA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDesintDa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edPosDesint.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckDesint.Properties, System.ComponentModel.ISupportInitialize).EndInit()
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
