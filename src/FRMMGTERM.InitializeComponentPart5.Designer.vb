Partial Class FRMMGTERM
    Inherits SytaVan.FRM__CHIL

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    Private Sub InitializeComponentPart5()
      Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRMMGTERM))
      Me.edMatrE.Cursor = System.Windows.Forms.Cursors.Default
      Me.edMatrE.EditValue = "1"
      Me.edMatrE.Enabled = False
      Me.edMatrE.Location = New System.Drawing.Point(204, 497)
      Me.edMatrE.Name = "edMatrE"
      Me.edMatrE.NTSDbField = ""
      Me.edMatrE.NTSFormat = "0"
      Me.edMatrE.NTSForzaVisZoom = False
      Me.edMatrE.NTSOldValue = "1"
      Me.edMatrE.Properties.Appearance.Options.UseTextOptions = True
      Me.edMatrE.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
      Me.edMatrE.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
      Me.edMatrE.Properties.AppearanceDisabled.Options.UseForeColor = True
      Me.edMatrE.Properties.AutoHeight = False
      Me.edMatrE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
      Me.edMatrE.RightToLeft = System.Windows.Forms.RightToLeft.No
      Me.edMatrE.Size = New System.Drawing.Size(42, 20)
      Me.edMatrE.TabIndex = 49
      '
      'lbQtaTagliaE
      '
      Me.lbQtaTagliaE.AutoSize = True
      Me.lbQtaTagliaE.BackColor = System.Drawing.Color.Transparent
      Me.lbQtaTagliaE.Location = New System.Drawing.Point(268, 523)
      Me.lbQtaTagliaE.Name = "lbQtaTagliaE"
      Me.lbQtaTagliaE.NTSDbField = ""
      Me.lbQtaTagliaE.Size = New System.Drawing.Size(50, 13)
      Me.lbQtaTagliaE.TabIndex = 48
      Me.lbQtaTagliaE.Text = "lung. qta"
      Me.lbQtaTagliaE.Tooltip = ""
      Me.lbQtaTagliaE.UseMnemonic = False
      '
      'lbTagliaE
      '
      Me.lbTagliaE.AutoSize = True
      Me.lbTagliaE.BackColor = System.Drawing.Color.Transparent
      Me.lbTagliaE.Location = New System.Drawing.Point(143, 523)
      Me.lbTagliaE.Name = "lbTagliaE"
      Me.lbTagliaE.NTSDbField = ""
      Me.lbTagliaE.Size = New System.Drawing.Size(55, 13)
      Me.lbTagliaE.TabIndex = 47
      Me.lbTagliaE.Text = "lunghezza"
      Me.lbTagliaE.Tooltip = ""
      Me.lbTagliaE.UseMnemonic = False
      '
      'ckTagliaE
      '
      Me.ckTagliaE.Cursor = System.Windows.Forms.Cursors.Default
      Me.ckTagliaE.Location = New System.Drawing.Point(3, 521)
      Me.ckTagliaE.Name = "ckTagliaE"
      Me.ckTagliaE.NTSCheckValue = "S"
      Me.ckTagliaE.NTSUnCheckValue = "N"
      Me.ckTagliaE.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
      Me.ckTagliaE.Properties.Appearance.Options.UseBackColor = True
      Me.ckTagliaE.Properties.AutoHeight = False
      Me.ckTagliaE.Properties.Caption = "Esporta taglia"
      Me.ckTagliaE.Size = New System.Drawing.Size(92, 19)
      Me.ckTagliaE.TabIndex = 46
      '
      'lbQtaMatE
      '
      Me.lbQtaMatE.AutoSize = True
      Me.lbQtaMatE.BackColor = System.Drawing.Color.Transparent
      Me.lbQtaMatE.Location = New System.Drawing.Point(268, 500)
      Me.lbQtaMatE.Name = "lbQtaMatE"
      Me.lbQtaMatE.NTSDbField = ""
      Me.lbQtaMatE.Size = New System.Drawing.Size(50, 13)
      Me.lbQtaMatE.TabIndex = 45
      Me.lbQtaMatE.Text = "lung. qta"
      Me.lbQtaMatE.Tooltip = ""
      Me.lbQtaMatE.UseMnemonic = False
      '
      'lbMatrE
      '
      Me.lbMatrE.AutoSize = True
      Me.lbMatrE.BackColor = System.Drawing.Color.Transparent
      Me.lbMatrE.Location = New System.Drawing.Point(143, 500)
      Me.lbMatrE.Name = "lbMatrE"
      Me.lbMatrE.NTSDbField = ""
      Me.lbMatrE.Size = New System.Drawing.Size(55, 13)
      Me.lbMatrE.TabIndex = 44
      Me.lbMatrE.Text = "lunghezza"
      Me.lbMatrE.Tooltip = ""
      Me.lbMatrE.UseMnemonic = False
      '
      'ckMatricE
      '
      Me.ckMatricE.Cursor = System.Windows.Forms.Cursors.Default
      Me.ckMatricE.Location = New System.Drawing.Point(3, 498)
      Me.ckMatricE.Name = "ckMatricE"
      Me.ckMatricE.NTSCheckValue = "S"
      Me.ckMatricE.NTSUnCheckValue = "N"
      Me.ckMatricE.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
      Me.ckMatricE.Properties.Appearance.Options.UseBackColor = True
      Me.ckMatricE.Properties.AutoHeight = False
      Me.ckMatricE.Properties.Caption = "Esporta matricole"
      Me.ckMatricE.Size = New System.Drawing.Size(112, 19)
      Me.ckMatricE.TabIndex = 43
      '
      'cmdCancellaE
      '
      Me.cmdCancellaE.Image = CType(resources.GetObject("cmdCancellaE.Image"), System.Drawing.Image)
      Me.cmdCancellaE.ImageText = ""
      Me.cmdCancellaE.Location = New System.Drawing.Point(422, 510)
      Me.cmdCancellaE.Name = "cmdCancellaE"
      Me.cmdCancellaE.NTSContextMenu = Nothing
      Me.cmdCancellaE.Size = New System.Drawing.Size(83, 26)
      Me.cmdCancellaE.TabIndex = 42
      Me.cmdCancellaE.Text = "Cancella"
      '
      'ckExecuteE
      '
      Me.ckExecuteE.Cursor = System.Windows.Forms.Cursors.Default
      Me.ckExecuteE.Location = New System.Drawing.Point(3, 3)
      Me.ckExecuteE.Name = "ckExecuteE"
      Me.ckExecuteE.NTSCheckValue = "S"
      Me.ckExecuteE.NTSUnCheckValue = "N"
      Me.ckExecuteE.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
      Me.ckExecuteE.Properties.Appearance.Options.UseBackColor = True
      Me.ckExecuteE.Properties.AutoHeight = False
      Me.ckExecuteE.Properties.Caption = "Esegui il comando"
      Me.ckExecuteE.Size = New System.Drawing.Size(112, 19)
      Me.ckExecuteE.TabIndex = 14
      '
      'grExport
      '
      Me.grExport.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
      Me.grExport.EmbeddedNavigator.Name = ""
      Me.grExport.Location = New System.Drawing.Point(3, 175)
      Me.grExport.MainView = Me.grvExport
      Me.grExport.Name = "grExport"
      Me.grExport.Size = New System.Drawing.Size(502, 320)
      Me.grExport.TabIndex = 25
      Me.grExport.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvExport})
      '
      'grvExport
      '
      Me.grvExport.ActiveFilterEnabled = False
      Me.grvExport.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.xx_nomee, Me.xx_pose, Me.xx_lune, Me.xx_dive})
      Me.grvExport.Enabled = True
      Me.grvExport.GridControl = Me.grExport
      Me.grvExport.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
      Me.grvExport.MinRowHeight = 14
      Me.grvExport.Name = "grvExport"
      Me.grvExport.NTSAllowDelete = True
      Me.grvExport.NTSAllowInsert = True
      Me.grvExport.NTSAllowUpdate = True
      Me.grvExport.NTSMenuContext = Nothing
      Me.grvExport.OptionsCustomization.AllowRowSizing = True
      Me.grvExport.OptionsFilter.AllowFilterEditor = False
      Me.grvExport.OptionsNavigation.EnterMoveNextColumn = True
      Me.grvExport.OptionsNavigation.UseTabKey = False
      Me.grvExport.OptionsSelection.EnableAppearanceFocusedRow = False
      Me.grvExport.OptionsView.ColumnAutoWidth = False
      Me.grvExport.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
      Me.grvExport.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
      Me.grvExport.OptionsView.ShowGroupPanel = False
      Me.grvExport.RowHeight = 14
      '
      'xx_nomee
      '
      Me.xx_nomee.AppearanceCell.Options.UseBackColor = True
      Me.xx_nomee.AppearanceCell.Options.UseTextOptions = True
      Me.xx_nomee.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
      Me.xx_nomee.Caption = "Colonna"
      Me.xx_nomee.Enabled = True
      Me.xx_nomee.FieldName = "xx_nomee"
      Me.xx_nomee.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
      Me.xx_nomee.Name = "xx_nomee"
      Me.xx_nomee.NTSRepositoryComboBox = Nothing
      Me.xx_nomee.NTSRepositoryItemCheck = Nothing
      Me.xx_nomee.NTSRepositoryItemMemo = Nothing
      Me.xx_nomee.NTSRepositoryItemText = Nothing
      Me.xx_nomee.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
      Me.xx_nomee.OptionsFilter.AllowFilter = False
      Me.xx_nomee.Visible = True
      Me.xx_nomee.VisibleIndex = 0
      '
      'xx_pose
      '
      Me.xx_pose.AppearanceCell.Options.UseBackColor = True
      Me.xx_pose.AppearanceCell.Options.UseTextOptions = True
      Me.xx_pose.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
      Me.xx_pose.Caption = "Posizione"
      Me.xx_pose.Enabled = True
      Me.xx_pose.FieldName = "xx_pose"
      Me.xx_pose.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
      Me.xx_pose.Name = "xx_pose"
      Me.xx_pose.NTSRepositoryComboBox = Nothing
      Me.xx_pose.NTSRepositoryItemCheck = Nothing
      Me.xx_pose.NTSRepositoryItemMemo = Nothing
      Me.xx_pose.NTSRepositoryItemText = Nothing
      Me.xx_pose.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
      Me.xx_pose.OptionsFilter.AllowFilter = False
      Me.xx_pose.Visible = True
      Me.xx_pose.VisibleIndex = 1
      '
      'xx_lune
      '
      Me.xx_lune.AppearanceCell.Options.UseBackColor = True
      Me.xx_lune.AppearanceCell.Options.UseTextOptions = True
      Me.xx_lune.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
      Me.xx_lune.Caption = "Lunghezza"
      Me.xx_lune.Enabled = True
      Me.xx_lune.FieldName = "xx_lune"
      Me.xx_lune.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
      Me.xx_lune.Name = "xx_lune"
      Me.xx_lune.NTSRepositoryComboBox = Nothing
      Me.xx_lune.NTSRepositoryItemCheck = Nothing
      Me.xx_lune.NTSRepositoryItemMemo = Nothing
      Me.xx_lune.NTSRepositoryItemText = Nothing
      Me.xx_lune.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
      Me.xx_lune.OptionsFilter.AllowFilter = False
      Me.xx_lune.Visible = True
      Me.xx_lune.VisibleIndex = 2
      '
      'xx_dive
      '
      Me.xx_dive.AppearanceCell.Options.UseBackColor = True
      Me.xx_dive.AppearanceCell.Options.UseTextOptions = True
      Me.xx_dive.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
      Me.xx_dive.Caption = "Dividi per"
      Me.xx_dive.Enabled = True
      Me.xx_dive.FieldName = "xx_dive"
      Me.xx_dive.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
      Me.xx_dive.Name = "xx_dive"
      Me.xx_dive.NTSRepositoryComboBox = Nothing
      Me.xx_dive.NTSRepositoryItemCheck = Nothing
      Me.xx_dive.NTSRepositoryItemMemo = Nothing
      Me.xx_dive.NTSRepositoryItemText = Nothing
      Me.xx_dive.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
      Me.xx_dive.OptionsFilter.AllowFilter = False
      Me.xx_dive.Visible = True
      Me.xx_dive.VisibleIndex = 3
      '
      'frmTipofileE
      '
      Me.frmTipofileE.AllowDrop = True
      Me.frmTipofileE.Appearance.BackColor = System.Drawing.Color.Transparent
      Me.frmTipofileE.Appearance.Options.UseBackColor = True
      Me.frmTipofileE.Controls.Add(Me.edSepFieldE)
      Me.frmTipofileE.Controls.Add(Me.opDelimE)
      Me.frmTipofileE.Controls.Add(Me.opFixedE)
      Me.frmTipofileE.Cursor = System.Windows.Forms.Cursors.Default
      Me.frmTipofileE.Location = New System.Drawing.Point(3, 66)
      Me.frmTipofileE.Name = "frmTipofileE"
      Me.frmTipofileE.Size = New System.Drawing.Size(153, 76)
      Me.frmTipofileE.TabIndex = 20
      Me.frmTipofileE.Text = "Tipo file"
      '
      'edSepFieldE
      '
      Me.edSepFieldE.Cursor = System.Windows.Forms.Cursors.Default
      Me.edSepFieldE.EditValue = ";"
      Me.edSepFieldE.Enabled = False
      Me.edSepFieldE.Location = New System.Drawing.Point(118, 47)
      Me.edSepFieldE.Name = "edSepFieldE"
      Me.edSepFieldE.NTSDbField = ""
      Me.edSepFieldE.NTSForzaVisZoom = False
      Me.edSepFieldE.NTSOldValue = ";"
      Me.edSepFieldE.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
      Me.edSepFieldE.Properties.AppearanceDisabled.Options.UseForeColor = True
      Me.edSepFieldE.Properties.AutoHeight = False
      Me.edSepFieldE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
      Me.edSepFieldE.Properties.MaxLength = 65536
      Me.edSepFieldE.RightToLeft = System.Windows.Forms.RightToLeft.No
      Me.edSepFieldE.Size = New System.Drawing.Size(24, 20)
      Me.edSepFieldE.TabIndex = 2
      '
      'opDelimE
      '
      Me.opDelimE.Cursor = System.Windows.Forms.Cursors.Default
      Me.opDelimE.Location = New System.Drawing.Point(5, 48)
      Me.opDelimE.Name = "opDelimE"
      Me.opDelimE.NTSCheckValue = "S"
      Me.opDelimE.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
      Me.opDelimE.Properties.Appearance.Options.UseBackColor = True
      Me.opDelimE.Properties.AutoHeight = False
      Me.opDelimE.Properties.Caption = "Separat. di campo"
      Me.opDelimE.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
      Me.opDelimE.Size = New System.Drawing.Size(115, 19)
      Me.opDelimE.TabIndex = 1
      '
      'opFixedE
      '
      Me.opFixedE.Cursor = System.Windows.Forms.Cursors.Default
      Me.opFixedE.EditValue = True
      Me.opFixedE.Location = New System.Drawing.Point(5, 23)
      Me.opFixedE.Name = "opFixedE"
      Me.opFixedE.NTSCheckValue = "S"
      Me.opFixedE.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
      Me.opFixedE.Properties.Appearance.Options.UseBackColor = True
      Me.opFixedE.Properties.AutoHeight = False
      Me.opFixedE.Properties.Caption = "Posizioni fisse"
      Me.opFixedE.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
      Me.opFixedE.Size = New System.Drawing.Size(99, 19)
      Me.opFixedE.TabIndex = 0
      '
      'lbNomeFileE
      '
      Me.lbNomeFileE.AutoSize = True
      Me.lbNomeFileE.BackColor = System.Drawing.Color.Transparent
      Me.lbNomeFileE.Location = New System.Drawing.Point(3, 36)
      Me.lbNomeFileE.Name = "lbNomeFileE"
      Me.lbNomeFileE.NTSDbField = ""
      Me.lbNomeFileE.Size = New System.Drawing.Size(104, 13)
      Me.lbNomeFileE.TabIndex = 19
      Me.lbNomeFileE.Text = "Percorso e nome file"
      Me.lbNomeFileE.Tooltip = ""
      Me.lbNomeFileE.UseMnemonic = False
      '
      'lbCommandE
      '
      Me.lbCommandE.BackColor = System.Drawing.Color.Transparent
      Me.lbCommandE.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
      Me.lbCommandE.Location = New System.Drawing.Point(121, 4)
      Me.lbCommandE.Name = "lbCommandE"
      Me.lbCommandE.NTSDbField = ""
      Me.lbCommandE.Size = New System.Drawing.Size(343, 20)
      Me.lbCommandE.TabIndex = 15
      Me.lbCommandE.Tooltip = ""
      Me.lbCommandE.UseMnemonic = False
      '
      'ckSilentE
      '
      Me.ckSilentE.Cursor = System.Windows.Forms.Cursors.Default
      Me.ckSilentE.Enabled = False
      Me.ckSilentE.Location = New System.Drawing.Point(162, 66)
      Me.ckSilentE.Name = "ckSilentE"
      Me.ckSilentE.NTSCheckValue = "S"
      Me.ckSilentE.NTSUnCheckValue = "N"
      Me.ckSilentE.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
      Me.ckSilentE.Properties.Appearance.Options.UseBackColor = True
      Me.ckSilentE.Properties.AutoHeight = False
      Me.ckSilentE.Properties.Caption = "Lancia il comando in modalità nascosta"
      Me.ckSilentE.Size = New System.Drawing.Size(212, 19)
      Me.ckSilentE.TabIndex = 21
      '
      'ckRimuoviVbcrlf
      '
      Me.ckRimuoviVbcrlf.Cursor = System.Windows.Forms.Cursors.Default
      Me.ckRimuoviVbcrlf.EditValue = True
      Me.ckRimuoviVbcrlf.Location = New System.Drawing.Point(162, 119)
      Me.ckRimuoviVbcrlf.Name = "ckRimuoviVbcrlf"
      Me.ckRimuoviVbcrlf.NTSCheckValue = "S"
      Me.ckRimuoviVbcrlf.NTSUnCheckValue = "N"
      Me.ckRimuoviVbcrlf.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
      Me.ckRimuoviVbcrlf.Properties.Appearance.Options.UseBackColor = True
      Me.ckRimuoviVbcrlf.Properties.AutoHeight = False
      Me.ckRimuoviVbcrlf.Properties.Caption = "Rimuovi ""andare a capo"" dalle note e dalle descrizioni"
      Me.ckRimuoviVbcrlf.Size = New System.Drawing.Size(284, 19)
      Me.ckRimuoviVbcrlf.TabIndex = 24
      '
      'ckShowLogE
      '
      Me.ckShowLogE.Cursor = System.Windows.Forms.Cursors.Default
      Me.ckShowLogE.Location = New System.Drawing.Point(162, 140)
      Me.ckShowLogE.Name = "ckShowLogE"
      Me.ckShowLogE.NTSCheckValue = "S"
      Me.ckShowLogE.NTSUnCheckValue = "N"
      Me.ckShowLogE.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
      Me.ckShowLogE.Properties.Appearance.Options.UseBackColor = True
      Me.ckShowLogE.Properties.AutoHeight = False
      Me.ckShowLogE.Properties.Caption = "Visualizza file log con gli errori di importazione"
      Me.ckShowLogE.Size = New System.Drawing.Size(247, 19)
      Me.ckShowLogE.TabIndex = 24
      '
      'edNomeFileE
      '
      Me.edNomeFileE.Cursor = System.Windows.Forms.Cursors.Default
      Me.edNomeFileE.Location = New System.Drawing.Point(121, 33)
      Me.edNomeFileE.Name = "edNomeFileE"
      Me.edNomeFileE.NTSDbField = ""
      Me.edNomeFileE.NTSForzaVisZoom = False
      Me.edNomeFileE.NTSOldValue = ""
      Me.edNomeFileE.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
      Me.edNomeFileE.Properties.AppearanceDisabled.Options.UseForeColor = True
      Me.edNomeFileE.Properties.AutoHeight = False
      Me.edNomeFileE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
      Me.edNomeFileE.Properties.MaxLength = 65536
      Me.edNomeFileE.RightToLeft = System.Windows.Forms.RightToLeft.No
      Me.edNomeFileE.Size = New System.Drawing.Size(343, 20)
      Me.edNomeFileE.TabIndex = 18
      '
      'cmdCommandE
      '
      Me.cmdCommandE.Enabled = False
      Me.cmdCommandE.ImageText = ""
      Me.cmdCommandE.Location = New System.Drawing.Point(470, 4)
      Me.cmdCommandE.Name = "cmdCommandE"
      Me.cmdCommandE.NTSContextMenu = Nothing
      Me.cmdCommandE.Size = New System.Drawing.Size(25, 20)
      Me.cmdCommandE.TabIndex = 16
      Me.cmdCommandE.Text = "..."
      '
      'cmdNomeFileE
      '
      Me.cmdNomeFileE.ImageText = ""
      Me.cmdNomeFileE.Location = New System.Drawing.Point(470, 33)
      Me.cmdNomeFileE.Name = "cmdNomeFileE"
      Me.cmdNomeFileE.NTSContextMenu = Nothing
      Me.cmdNomeFileE.Size = New System.Drawing.Size(25, 20)
      Me.cmdNomeFileE.TabIndex = 17
      Me.cmdNomeFileE.Text = "..."
      '
      'ckGenTracciatoE
      '
      Me.ckGenTracciatoE.Cursor = System.Windows.Forms.Cursors.Default
      Me.ckGenTracciatoE.Location = New System.Drawing.Point(162, 99)
      Me.ckGenTracciatoE.Name = "ckGenTracciatoE"
      Me.ckGenTracciatoE.NTSCheckValue = "S"
      Me.ckGenTracciatoE.NTSUnCheckValue = "N"
      Me.ckGenTracciatoE.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
      Me.ckGenTracciatoE.Properties.Appearance.Options.UseBackColor = True
      Me.ckGenTracciatoE.Properties.AutoHeight = False
      Me.ckGenTracciatoE.Properties.Caption = "Genera tracciato"
      Me.ckGenTracciatoE.Size = New System.Drawing.Size(108, 19)
      Me.ckGenTracciatoE.TabIndex = 23
      '
      'tpImport
      '
      Me.tpImport.AllowDrop = True
      Me.tpImport.Controls.Add(Me.NtsPanel2)
      Me.tpImport.Enable = True
      Me.tpImport.Name = "tpImport"
      Me.tpImport.Size = New System.Drawing.Size(508, 541)
      Me.tpImport.Text = "Importazione file"
      '
      'NtsPanel2
      '
      Me.NtsPanel2.AllowDrop = True
      Me.NtsPanel2.Appearance.BackColor = System.Drawing.Color.Transparent
      Me.NtsPanel2.Appearance.Options.UseBackColor = True
      Me.NtsPanel2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
      Me.NtsPanel2.Controls.Add(Me.ckTipoRigaI)
      Me.NtsPanel2.Controls.Add(Me.edQtaTagliaI)
      Me.NtsPanel2.Controls.Add(Me.edQtaMatrI)
      Me.NtsPanel2.Controls.Add(Me.edTagliaI)
      Me.NtsPanel2.Controls.Add(Me.edMatricI)
      Me.NtsPanel2.Controls.Add(Me.lbQtaTagliaI)
      Me.NtsPanel2.Controls.Add(Me.lbTagliaI)
      Me.NtsPanel2.Controls.Add(Me.ckTagliaI)
      Me.NtsPanel2.Controls.Add(Me.lbQtaMatrI)
      Me.NtsPanel2.Controls.Add(Me.lbMatricI)
      Me.NtsPanel2.Controls.Add(Me.ckMatricI)
      Me.NtsPanel2.Controls.Add(Me.cmdCancellaI)
      Me.NtsPanel2.Controls.Add(Me.ckExecuteI)
      Me.NtsPanel2.Controls.Add(Me.grImport)
      Me.NtsPanel2.Controls.Add(Me.frmTipofileI)
      Me.NtsPanel2.Controls.Add(Me.ckProvvI)
      Me.NtsPanel2.Controls.Add(Me.lbNomeFileI)
      Me.NtsPanel2.Controls.Add(Me.ckScontiI)
      Me.NtsPanel2.Controls.Add(Me.ckSilentI)
      Me.NtsPanel2.Controls.Add(Me.ckPrezziI)
      Me.NtsPanel2.Controls.Add(Me.edNomeFileI)
      Me.NtsPanel2.Controls.Add(Me.ckDelFileI)
      Me.NtsPanel2.Controls.Add(Me.lbCommandI)
      Me.NtsPanel2.Controls.Add(Me.cmdNomeFileI)
      Me.NtsPanel2.Controls.Add(Me.ckShowLogI)
      Me.NtsPanel2.Controls.Add(Me.ckIgnore1rkI)
      Me.NtsPanel2.Controls.Add(Me.cmdCommandI)
      Me.NtsPanel2.Cursor = System.Windows.Forms.Cursors.Default
      Me.NtsPanel2.Dock = System.Windows.Forms.DockStyle.Fill
      Me.NtsPanel2.Location = New System.Drawing.Point(0, 0)
      Me.NtsPanel2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
      Me.NtsPanel2.LookAndFeel.UseDefaultLookAndFeel = False
      Me.NtsPanel2.Name = "NtsPanel2"
      Me.NtsPanel2.NTSActiveTrasparency = True
      Me.NtsPanel2.Size = New System.Drawing.Size(508, 541)
      Me.NtsPanel2.TabIndex = 41
      Me.NtsPanel2.Text = "NtsPanel2"
      '
      'ckTipoRigaI
      '
      Me.ckTipoRigaI.Cursor = System.Windows.Forms.Cursors.Default
      Me.ckTipoRigaI.Location = New System.Drawing.Point(367, 114)
      Me.ckTipoRigaI.Name = "ckTipoRigaI"
      Me.ckTipoRigaI.NTSCheckValue = "S"
      Me.ckTipoRigaI.NTSUnCheckValue = "N"
      Me.ckTipoRigaI.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
      Me.ckTipoRigaI.Properties.Appearance.Options.UseBackColor = True
      Me.ckTipoRigaI.Properties.AutoHeight = False
      Me.ckTipoRigaI.Properties.Caption = "Usa tipo riga"
      Me.ckTipoRigaI.Size = New System.Drawing.Size(85, 19)
      Me.ckTipoRigaI.TabIndex = 63
      '
      'edQtaTagliaI
      '
      Me.edQtaTagliaI.Cursor = System.Windows.Forms.Cursors.Default
      Me.edQtaTagliaI.EditValue = "1"
      Me.edQtaTagliaI.Enabled = False
      Me.edQtaTagliaI.Location = New System.Drawing.Point(324, 520)
      Me.edQtaTagliaI.Name = "edQtaTagliaI"
      Me.edQtaTagliaI.NTSDbField = ""
      Me.edQtaTagliaI.NTSFormat = "0"
      Me.edQtaTagliaI.NTSForzaVisZoom = False
      Me.edQtaTagliaI.NTSOldValue = "1"
      Me.edQtaTagliaI.Properties.Appearance.Options.UseTextOptions = True
      Me.edQtaTagliaI.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
      Me.edQtaTagliaI.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
      Me.edQtaTagliaI.Properties.AppearanceDisabled.Options.UseForeColor = True
      Me.edQtaTagliaI.Properties.AutoHeight = False
      Me.edQtaTagliaI.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
      Me.edQtaTagliaI.RightToLeft = System.Windows.Forms.RightToLeft.No
      Me.edQtaTagliaI.Size = New System.Drawing.Size(42, 20)
      Me.edQtaTagliaI.TabIndex = 62
      '
      'edQtaMatrI
      '
      Me.edQtaMatrI.Cursor = System.Windows.Forms.Cursors.Default
      Me.edQtaMatrI.EditValue = "1"
      Me.edQtaMatrI.Enabled = False
      Me.edQtaMatrI.Location = New System.Drawing.Point(324, 497)
      Me.edQtaMatrI.Name = "edQtaMatrI"
      Me.edQtaMatrI.NTSDbField = ""
      Me.edQtaMatrI.NTSFormat = "0"
      Me.edQtaMatrI.NTSForzaVisZoom = False
      Me.edQtaMatrI.NTSOldValue = "1"
      Me.edQtaMatrI.Properties.Appearance.Options.UseTextOptions = True
      Me.edQtaMatrI.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
      Me.edQtaMatrI.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
      Me.edQtaMatrI.Properties.AppearanceDisabled.Options.UseForeColor = True
      Me.edQtaMatrI.Properties.AutoHeight = False
      Me.edQtaMatrI.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
      Me.edQtaMatrI.RightToLeft = System.Windows.Forms.RightToLeft.No
      Me.edQtaMatrI.Size = New System.Drawing.Size(42, 20)
      Me.edQtaMatrI.TabIndex = 61
      '
      'edTagliaI
      '
      Me.edTagliaI.Cursor = System.Windows.Forms.Cursors.Default
      Me.edTagliaI.EditValue = "1"
      Me.edTagliaI.Enabled = False
      Me.edTagliaI.Location = New System.Drawing.Point(204, 520)
      Me.edTagliaI.Name = "edTagliaI"
      Me.edTagliaI.NTSDbField = ""
      Me.edTagliaI.NTSFormat = "0"
      Me.edTagliaI.NTSForzaVisZoom = False
      Me.edTagliaI.NTSOldValue = "1"
      Me.edTagliaI.Properties.Appearance.Options.UseTextOptions = True
      Me.edTagliaI.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
      Me.edTagliaI.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
      Me.edTagliaI.Properties.AppearanceDisabled.Options.UseForeColor = True
      Me.edTagliaI.Properties.AutoHeight = False
      Me.edTagliaI.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
      Me.edTagliaI.RightToLeft = System.Windows.Forms.RightToLeft.No
      Me.edTagliaI.Size = New System.Drawing.Size(42, 20)
      Me.edTagliaI.TabIndex = 60
      '
      'edMatricI
      '
      Me.edMatricI.Cursor = System.Windows.Forms.Cursors.Default
      Me.edMatricI.EditValue = "1"
      Me.edMatricI.Enabled = False
      Me.edMatricI.Location = New System.Drawing.Point(204, 497)
      Me.edMatricI.Name = "edMatricI"
      Me.edMatricI.NTSDbField = ""
      Me.edMatricI.NTSFormat = "0"
      Me.edMatricI.NTSForzaVisZoom = False
      Me.edMatricI.NTSOldValue = "1"
      Me.edMatricI.Properties.Appearance.Options.UseTextOptions = True
      Me.edMatricI.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
      Me.edMatricI.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
      Me.edMatricI.Properties.AppearanceDisabled.Options.UseForeColor = True
      Me.edMatricI.Properties.AutoHeight = False
      Me.edMatricI.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
      Me.edMatricI.RightToLeft = System.Windows.Forms.RightToLeft.No
      Me.edMatricI.Size = New System.Drawing.Size(42, 20)
      Me.edMatricI.TabIndex = 59
      '
      'lbQtaTagliaI
      '
      Me.lbQtaTagliaI.AutoSize = True
      Me.lbQtaTagliaI.BackColor = System.Drawing.Color.Transparent
      Me.lbQtaTagliaI.Location = New System.Drawing.Point(268, 523)
      Me.lbQtaTagliaI.Name = "lbQtaTagliaI"
      Me.lbQtaTagliaI.NTSDbField = ""
      Me.lbQtaTagliaI.Size = New System.Drawing.Size(50, 13)
      Me.lbQtaTagliaI.TabIndex = 58
      Me.lbQtaTagliaI.Text = "lung. qta"
      Me.lbQtaTagliaI.Tooltip = ""
      Me.lbQtaTagliaI.UseMnemonic = False
      '
      'lbTagliaI
      '
      Me.lbTagliaI.AutoSize = True
      Me.lbTagliaI.BackColor = System.Drawing.Color.Transparent
      Me.lbTagliaI.Location = New System.Drawing.Point(143, 523)
      Me.lbTagliaI.Name = "lbTagliaI"
      Me.lbTagliaI.NTSDbField = ""
      Me.lbTagliaI.Size = New System.Drawing.Size(55, 13)
      Me.lbTagliaI.TabIndex = 57
      Me.lbTagliaI.Text = "lunghezza"
      Me.lbTagliaI.Tooltip = ""
      Me.lbTagliaI.UseMnemonic = False
      '
      'ckTagliaI
      '
      Me.ckTagliaI.Cursor = System.Windows.Forms.Cursors.Default
      Me.ckTagliaI.Location = New System.Drawing.Point(3, 521)
      Me.ckTagliaI.Name = "ckTagliaI"
      Me.ckTagliaI.NTSCheckValue = "S"
      Me.ckTagliaI.NTSUnCheckValue = "N"
      Me.ckTagliaI.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
      Me.ckTagliaI.Properties.Appearance.Options.UseBackColor = True
      Me.ckTagliaI.Properties.AutoHeight = False
      Me.ckTagliaI.Properties.Caption = "Importa taglia"
      Me.ckTagliaI.Size = New System.Drawing.Size(92, 19)
      Me.ckTagliaI.TabIndex = 56
      '
      'lbQtaMatrI
      '
      Me.lbQtaMatrI.AutoSize = True
      Me.lbQtaMatrI.BackColor = System.Drawing.Color.Transparent
      Me.lbQtaMatrI.Location = New System.Drawing.Point(268, 500)
      Me.lbQtaMatrI.Name = "lbQtaMatrI"
      Me.lbQtaMatrI.NTSDbField = ""
      Me.lbQtaMatrI.Size = New System.Drawing.Size(50, 13)
      Me.lbQtaMatrI.TabIndex = 55
      Me.lbQtaMatrI.Text = "lung. qta"
      Me.lbQtaMatrI.Tooltip = ""
      Me.lbQtaMatrI.UseMnemonic = False
      '
      'lbMatricI
      '
      Me.lbMatricI.AutoSize = True
      Me.lbMatricI.BackColor = System.Drawing.Color.Transparent
      Me.lbMatricI.Location = New System.Drawing.Point(143, 500)
      Me.lbMatricI.Name = "lbMatricI"
      Me.lbMatricI.NTSDbField = ""
      Me.lbMatricI.Size = New System.Drawing.Size(55, 13)
      Me.lbMatricI.TabIndex = 54
      Me.lbMatricI.Text = "lunghezza"
      Me.lbMatricI.Tooltip = ""
      Me.lbMatricI.UseMnemonic = False
      '
      'ckMatricI
      '
      Me.ckMatricI.Cursor = System.Windows.Forms.Cursors.Default
      Me.ckMatricI.Location = New System.Drawing.Point(3, 498)
      Me.ckMatricI.Name = "ckMatricI"
      Me.ckMatricI.NTSCheckValue = "S"
      Me.ckMatricI.NTSUnCheckValue = "N"
      Me.ckMatricI.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
      Me.ckMatricI.Properties.Appearance.Options.UseBackColor = True
      Me.ckMatricI.Properties.AutoHeight = False
      Me.ckMatricI.Properties.Caption = "Importa matricole"
      Me.ckMatricI.Size = New System.Drawing.Size(112, 19)
      Me.ckMatricI.TabIndex = 53
      '
      'cmdCancellaI
      '
      Me.cmdCancellaI.Image = CType(resources.GetObject("cmdCancellaI.Image"), System.Drawing.Image)
      Me.cmdCancellaI.ImageText = ""
      Me.cmdCancellaI.Location = New System.Drawing.Point(422, 510)
      Me.cmdCancellaI.Name = "cmdCancellaI"
      Me.cmdCancellaI.NTSContextMenu = Nothing
      Me.cmdCancellaI.Size = New System.Drawing.Size(83, 26)
      Me.cmdCancellaI.TabIndex = 41
      Me.cmdCancellaI.Text = "Cancella"
      '
      'ckExecuteI
      '
      Me.ckExecuteI.Cursor = System.Windows.Forms.Cursors.Default
      Me.ckExecuteI.Location = New System.Drawing.Point(3, 3)
      Me.ckExecuteI.Name = "ckExecuteI"
      Me.ckExecuteI.NTSCheckValue = "S"
      Me.ckExecuteI.NTSUnCheckValue = "N"
      Me.ckExecuteI.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
      Me.ckExecuteI.Properties.Appearance.Options.UseBackColor = True
      Me.ckExecuteI.Properties.AutoHeight = False
      Me.ckExecuteI.Properties.Caption = "Esegui il comando"
      Me.ckExecuteI.Size = New System.Drawing.Size(112, 19)
      Me.ckExecuteI.TabIndex = 25
      '
      'grImport
      '
      Me.grImport.EmbeddedNavigator.Name = ""
      Me.grImport.Location = New System.Drawing.Point(3, 194)
      Me.grImport.MainView = Me.grvImport
      Me.grImport.Name = "grImport"
      Me.grImport.Size = New System.Drawing.Size(502, 301)
      Me.grImport.TabIndex = 40
      Me.grImport.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvImport})
      '
      'grvImport
      '
      Me.grvImport.ActiveFilterEnabled = False
      Me.grvImport.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.xx_nomei, Me.xx_posi, Me.xx_luni, Me.xx_divi})
      Me.grvImport.Enabled = True
      Me.grvImport.GridControl = Me.grImport
      Me.grvImport.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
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
    End Sub

End Class
