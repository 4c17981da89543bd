Partial Class FRMVEHLBC
    Inherits FRM__CHIL

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Public WithEvents pnButton As SytaVan.NTSPanel
    Public WithEvents pnGrid As SytaVan.NTSPanel
    Public WithEvents grHlbc As SytaVan.NTSGrid
    Public WithEvents grvHlbc As SytaVan.NTSGridView
    Public WithEvents NtsGridView1 As SytaVan.NTSGridView
    Public WithEvents cmdTerminale As SytaVan.NTSButton
    Public WithEvents cmdStart As SytaVan.NTSButton
    Public WithEvents cmdConferma As SytaVan.NTSButton
    Public WithEvents cmdAnnulla As SytaVan.NTSButton
    Public WithEvents xx_status As SytaVan.NTSGridColumn
    Public WithEvents xx_conto As SytaVan.NTSGridColumn
    Public WithEvents mo_codart As SytaVan.NTSGridColumn
    Public WithEvents mo_magaz As SytaVan.NTSGridColumn
    Public WithEvents mo_fase As SytaVan.NTSGridColumn
    Public WithEvents mo_tipork As SytaVan.NTSGridColumn
    Public WithEvents mo_anno As SytaVan.NTSGridColumn
    Public WithEvents mo_serie As SytaVan.NTSGridColumn
    Public WithEvents mo_numord As SytaVan.NTSGridColumn
    Public WithEvents mo_riga As SytaVan.NTSGridColumn
    Public WithEvents xx_datord As SytaVan.NTSGridColumn
    Public WithEvents mo_datcons As SytaVan.NTSGridColumn
    Public WithEvents mo_quant As SytaVan.NTSGridColumn
    Public WithEvents mo_quaeva As SytaVan.NTSGridColumn
    Public WithEvents xx_flevasdaeva As SytaVan.NTSGridColumn
    Public WithEvents xx_qtares As SytaVan.NTSGridColumn
    Public WithEvents xx_magaz As SytaVan.NTSGridColumn
    Public WithEvents xx_riferim As SytaVan.NTSGridColumn
    Public WithEvents mo_note As SytaVan.NTSGridColumn
    Public WithEvents mo_prezzo As SytaVan.NTSGridColumn
    Public WithEvents mo_scont1 As SytaVan.NTSGridColumn
    Public WithEvents mo_scont2 As SytaVan.NTSGridColumn
    Public WithEvents mo_scont3 As SytaVan.NTSGridColumn
    Public WithEvents mo_scont4 As SytaVan.NTSGridColumn
    Public WithEvents mo_scont5 As SytaVan.NTSGridColumn
    Public WithEvents mo_scont6 As SytaVan.NTSGridColumn
    Public WithEvents mo_commeca As SytaVan.NTSGridColumn
    Public WithEvents mo_subcommeca As SytaVan.NTSGridColumn
    Public WithEvents xx_codpaga As SytaVan.NTSGridColumn
    Public WithEvents xx_coddest As SytaVan.NTSGridColumn
    Public WithEvents mo_descr As SytaVan.NTSGridColumn
    Public WithEvents cmdStartdelete As SytaVan.NTSButton
    Public WithEvents pnBottom As SytaVan.NTSPanel
    Public WithEvents cmdCancellaRiga As SytaVan.NTSButton
    Public WithEvents cmdTermina As SytaVan.NTSButton
    Public WithEvents edBarcode As SytaVan.NTSTextBoxStr
    Public WithEvents lbTipo As SytaVan.NTSLabel
    Public WithEvents cmdDaLista As SytaVan.NTSButton
    Public WithEvents cmdNote As SytaVan.NTSButton
    Public WithEvents xx_quadaeva As SytaVan.NTSGridColumn
    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form.
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnButton = New SytaVan.NTSPanel
        Me.cmdNote = New SytaVan.NTSButton
        Me.cmdDaLista = New SytaVan.NTSButton
        Me.cmdCancellaRiga = New SytaVan.NTSButton
        Me.cmdStartdelete = New SytaVan.NTSButton
        Me.cmdStart = New SytaVan.NTSButton
        Me.cmdConferma = New SytaVan.NTSButton
        Me.cmdAnnulla = New SytaVan.NTSButton
        Me.cmdTerminale = New SytaVan.NTSButton
        Me.pnGrid = New SytaVan.NTSPanel
        Me.grHlbc = New SytaVan.NTSGrid
        Me.grvHlbc = New SytaVan.NTSGridView
        Me.xx_status = New SytaVan.NTSGridColumn
        Me.mo_codart = New SytaVan.NTSGridColumn
        Me.mo_fase = New SytaVan.NTSGridColumn
        Me.mo_descr = New SytaVan.NTSGridColumn
        Me.mo_quant = New SytaVan.NTSGridColumn
        Me.mo_quaeva = New SytaVan.NTSGridColumn
        Me.xx_quadaeva = New SytaVan.NTSGridColumn
        Me.xx_flevasdaeva = New SytaVan.NTSGridColumn
        Me.xx_qtares = New SytaVan.NTSGridColumn
        Me.mo_tipork = New SytaVan.NTSGridColumn
        Me.mo_anno = New SytaVan.NTSGridColumn
        Me.mo_serie = New SytaVan.NTSGridColumn
        Me.mo_numord = New SytaVan.NTSGridColumn
        Me.mo_riga = New SytaVan.NTSGridColumn
        Me.xx_datord = New SytaVan.NTSGridColumn
        Me.mo_datcons = New SytaVan.NTSGridColumn
        Me.xx_conto = New SytaVan.NTSGridColumn
        Me.mo_magaz = New SytaVan.NTSGridColumn
        Me.xx_magaz = New SytaVan.NTSGridColumn
        Me.xx_riferim = New SytaVan.NTSGridColumn
        Me.mo_note = New SytaVan.NTSGridColumn
        Me.mo_prezzo = New SytaVan.NTSGridColumn
        Me.mo_scont1 = New SytaVan.NTSGridColumn
        Me.mo_scont2 = New SytaVan.NTSGridColumn
        Me.mo_scont3 = New SytaVan.NTSGridColumn
        Me.mo_scont4 = New SytaVan.NTSGridColumn
        Me.mo_scont5 = New SytaVan.NTSGridColumn
        Me.mo_scont6 = New SytaVan.NTSGridColumn
        Me.mo_commeca = New SytaVan.NTSGridColumn
        Me.mo_subcommeca = New SytaVan.NTSGridColumn
        Me.xx_codpaga = New SytaVan.NTSGridColumn
        Me.xx_coddest = New SytaVan.NTSGridColumn
        Me.NtsGridView1 = New SytaVan.NTSGridView
        Me.pnBottom = New SytaVan.NTSPanel
        Me.edBarcode = New SytaVan.NTSTextBoxStr
        Me.lbTipo = New SytaVan.NTSLabel
        Me.cmdTermina = New SytaVan.NTSButton
        CType(Me.pnButton, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnButton.SuspendLayout()
        CType(Me.pnGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnGrid.SuspendLayout()
        CType(Me.grHlbc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvHlbc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NtsGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnBottom.SuspendLayout()
        CType(Me.edBarcode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'frmPopup
        '
        Me.frmPopup.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.frmPopup.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.frmPopup.Appearance.Options.UseBackColor = True
        Me.frmPopup.Appearance.Options.UseImage = True
        '
        'frmAuto
        '
        Me.frmAuto.Appearance.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.frmAuto.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.frmAuto.Appearance.Options.UseBackColor = True
        Me.frmAuto.Appearance.Options.UseImage = True
        '
        'pnButton
        '
        Me.pnButton.AllowDrop = True
        Me.pnButton.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnButton.Appearance.Options.UseBackColor = True
        Me.pnButton.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnButton.Controls.Add(Me.cmdNote)
        Me.pnButton.Controls.Add(Me.cmdDaLista)
        Me.pnButton.Controls.Add(Me.cmdCancellaRiga)
        Me.pnButton.Controls.Add(Me.cmdStartdelete)
        Me.pnButton.Controls.Add(Me.cmdStart)
        Me.pnButton.Controls.Add(Me.cmdConferma)
        Me.pnButton.Controls.Add(Me.cmdAnnulla)
        Me.pnButton.Controls.Add(Me.cmdTerminale)
        Me.pnButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnButton.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnButton.Location = New System.Drawing.Point(582, 0)
        Me.pnButton.Name = "pnButton"
        Me.pnButton.NTSActiveTrasparency = True
        Me.pnButton.Size = New System.Drawing.Size(129, 281)
        Me.pnButton.TabIndex = 2
        Me.pnButton.Text = "NtsPanel1"
        '
        'cmdNote
        '
        Me.cmdNote.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdNote.ImageText = ""
        Me.cmdNote.Location = New System.Drawing.Point(7, 255)
        Me.cmdNote.Margin = New System.Windows.Forms.Padding(3, 1, 3, 2)
        Me.cmdNote.Name = "cmdNote"
        Me.cmdNote.NTSContextMenu = Nothing
        Me.cmdNote.Size = New System.Drawing.Size(111, 24)
        Me.cmdNote.TabIndex = 16
        Me.cmdNote.Text = "Note colori"
        '
        'cmdDaLista
        '
        Me.cmdDaLista.ImageText = ""
        Me.cmdDaLista.Location = New System.Drawing.Point(7, 154)
        Me.cmdDaLista.Margin = New System.Windows.Forms.Padding(3, 1, 3, 2)
        Me.cmdDaLista.Name = "cmdDaLista"
        Me.cmdDaLista.NTSContextMenu = Nothing
        Me.cmdDaLista.Size = New System.Drawing.Size(111, 24)
        Me.cmdDaLista.TabIndex = 15
        Me.cmdDaLista.Text = "Da lista selezionata"
        '
        'cmdCancellaRiga
        '
        Me.cmdCancellaRiga.ImageText = ""
        Me.cmdCancellaRiga.Location = New System.Drawing.Point(7, 73)
        Me.cmdCancellaRiga.Margin = New System.Windows.Forms.Padding(3, 1, 3, 2)
        Me.cmdCancellaRiga.Name = "cmdCancellaRiga"
        Me.cmdCancellaRiga.NTSContextMenu = Nothing
        Me.cmdCancellaRiga.Size = New System.Drawing.Size(110, 24)
        Me.cmdCancellaRiga.TabIndex = 14
        Me.cmdCancellaRiga.Text = "Cancella riga"
        '
        'cmdStartdelete
        '
        Me.cmdStartdelete.ImageText = ""
        Me.cmdStartdelete.Location = New System.Drawing.Point(7, 204)
        Me.cmdStartdelete.Margin = New System.Windows.Forms.Padding(3, 1, 3, 2)
        Me.cmdStartdelete.Name = "cmdStartdelete"
        Me.cmdStartdelete.NTSContextMenu = Nothing
        Me.cmdStartdelete.Size = New System.Drawing.Size(111, 24)
        Me.cmdStartdelete.TabIndex = 13
        Me.cmdStartdelete.Text = "Inizia cancellazione"
        '
        'cmdStart
        '
        Me.cmdStart.ImageText = ""
        Me.cmdStart.Location = New System.Drawing.Point(7, 179)
        Me.cmdStart.Margin = New System.Windows.Forms.Padding(3, 1, 3, 2)
        Me.cmdStart.Name = "cmdStart"
        Me.cmdStart.NTSContextMenu = Nothing
        Me.cmdStart.Size = New System.Drawing.Size(111, 24)
        Me.cmdStart.TabIndex = 12
        Me.cmdStart.Text = "Inizia acquisizione"
        '
        'cmdConferma
        '
        Me.cmdConferma.ImageText = ""
        Me.cmdConferma.Location = New System.Drawing.Point(6, 36)
        Me.cmdConferma.Margin = New System.Windows.Forms.Padding(3, 1, 3, 3)
        Me.cmdConferma.Name = "cmdConferma"
        Me.cmdConferma.NTSContextMenu = Nothing
        Me.cmdConferma.Size = New System.Drawing.Size(111, 24)
        Me.cmdConferma.TabIndex = 11
        Me.cmdConferma.Text = "&Conferma"
        '
        'cmdAnnulla
        '
        Me.cmdAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdAnnulla.ImageText = ""
        Me.cmdAnnulla.Location = New System.Drawing.Point(6, 10)
        Me.cmdAnnulla.Margin = New System.Windows.Forms.Padding(3, 1, 3, 3)
        Me.cmdAnnulla.Name = "cmdAnnulla"
        Me.cmdAnnulla.NTSContextMenu = Nothing
        Me.cmdAnnulla.Size = New System.Drawing.Size(111, 24)
        Me.cmdAnnulla.TabIndex = 9
        Me.cmdAnnulla.Text = "&Annulla"
        '
        'cmdTerminale
        '
        Me.cmdTerminale.ImageText = ""
        Me.cmdTerminale.Location = New System.Drawing.Point(7, 129)
        Me.cmdTerminale.Margin = New System.Windows.Forms.Padding(3, 1, 3, 2)
        Me.cmdTerminale.Name = "cmdTerminale"
        Me.cmdTerminale.NTSContextMenu = Nothing
        Me.cmdTerminale.Size = New System.Drawing.Size(111, 24)
        Me.cmdTerminale.TabIndex = 8
        Me.cmdTerminale.Text = "Terminale (Ctrl+K)"
        '
        'pnGrid
        '
        Me.pnGrid.AllowDrop = True
        Me.pnGrid.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnGrid.Appearance.Options.UseBackColor = True
        Me.pnGrid.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnGrid.Controls.Add(Me.grHlbc)
        Me.pnGrid.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnGrid.Location = New System.Drawing.Point(0, 0)
        Me.pnGrid.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.pnGrid.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnGrid.Name = "pnGrid"
        Me.pnGrid.NTSActiveTrasparency = True
        Me.pnGrid.Size = New System.Drawing.Size(582, 281)
        Me.pnGrid.TabIndex = 3
        Me.pnGrid.Text = "NtsPanel1"
        '
        'grHlbc
        '
        Me.grHlbc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grHlbc.EmbeddedNavigator.Name = ""
        Me.grHlbc.Location = New System.Drawing.Point(0, 0)
        Me.grHlbc.MainView = Me.grvHlbc
        Me.grHlbc.Name = "grHlbc"
        Me.grHlbc.Size = New System.Drawing.Size(582, 281)
        Me.grHlbc.TabIndex = 0
        Me.grHlbc.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvHlbc, Me.NtsGridView1})
        '
        'grvHlbc
        '
        Me.grvHlbc.ActiveFilterEnabled = False
        Me.grvHlbc.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.xx_status, Me.mo_codart, Me.mo_fase, Me.mo_descr, Me.mo_quant, Me.mo_quaeva, Me.xx_quadaeva, Me.xx_flevasdaeva, Me.xx_qtares, Me.mo_tipork, Me.mo_anno, Me.mo_serie, Me.mo_numord, Me.mo_riga, Me.xx_datord, Me.mo_datcons, Me.xx_conto, Me.mo_magaz, Me.xx_magaz, Me.xx_riferim, Me.mo_note, Me.mo_prezzo, Me.mo_scont1, Me.mo_scont2, Me.mo_scont3, Me.mo_scont4, Me.mo_scont5, Me.mo_scont6, Me.mo_commeca, Me.mo_subcommeca, Me.xx_codpaga, Me.xx_coddest})
        Me.grvHlbc.CustomizationFormBounds = New System.Drawing.Rectangle(592, 326, 208, 170)
        Me.grvHlbc.Enabled = True
        Me.grvHlbc.GridControl = Me.grHlbc
        Me.grvHlbc.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.grvHlbc.MinRowHeight = 14
        Me.grvHlbc.Name = "grvHlbc"
        Me.grvHlbc.NTSAllowDelete = True
        Me.grvHlbc.NTSAllowInsert = True
        Me.grvHlbc.NTSAllowUpdate = True
        Me.grvHlbc.NTSMenuContext = Nothing
        Me.grvHlbc.OptionsCustomization.AllowRowSizing = True
        Me.grvHlbc.OptionsFilter.AllowFilterEditor = False
        Me.grvHlbc.OptionsNavigation.EnterMoveNextColumn = True
        Me.grvHlbc.OptionsNavigation.UseTabKey = False
        Me.grvHlbc.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.grvHlbc.OptionsView.ColumnAutoWidth = False
        Me.grvHlbc.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.grvHlbc.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.grvHlbc.OptionsView.ShowGroupPanel = False
        Me.grvHlbc.RowHeight = 14
        '
        'xx_status
        '
        Me.xx_status.AppearanceCell.Options.UseBackColor = True
        Me.xx_status.AppearanceCell.Options.UseTextOptions = True
        Me.xx_status.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.xx_status.Caption = "Status riga"
        Me.xx_status.Enabled = False
        Me.xx_status.FieldName = "xx_status"
        Me.xx_status.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_status.Name = "xx_status"
        Me.xx_status.NTSRepositoryComboBox = Nothing
        Me.xx_status.NTSRepositoryItemCheck = Nothing
        Me.xx_status.NTSRepositoryItemMemo = Nothing
        Me.xx_status.NTSRepositoryItemText = Nothing
        Me.xx_status.OptionsColumn.AllowEdit = False
        Me.xx_status.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_status.OptionsColumn.ReadOnly = True
        Me.xx_status.OptionsFilter.AllowFilter = False
        '
        'mo_codart
        '
        Me.mo_codart.AppearanceCell.Options.UseBackColor = True
        Me.mo_codart.AppearanceCell.Options.UseTextOptions = True
        Me.mo_codart.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.mo_codart.Caption = "Articolo"
        Me.mo_codart.Enabled = False
        Me.mo_codart.FieldName = "mo_codart"
        Me.mo_codart.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.mo_codart.Name = "mo_codart"
        Me.mo_codart.NTSRepositoryComboBox = Nothing
        Me.mo_codart.NTSRepositoryItemCheck = Nothing
        Me.mo_codart.NTSRepositoryItemMemo = Nothing
        Me.mo_codart.NTSRepositoryItemText = Nothing
        Me.mo_codart.OptionsColumn.AllowEdit = False
        Me.mo_codart.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.mo_codart.OptionsColumn.ReadOnly = True
        Me.mo_codart.OptionsFilter.AllowFilter = False
        Me.mo_codart.Visible = True
        Me.mo_codart.VisibleIndex = 0
        '
        'mo_fase
        '
        Me.mo_fase.AppearanceCell.Options.UseBackColor = True
        Me.mo_fase.AppearanceCell.Options.UseTextOptions = True
        Me.mo_fase.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.mo_fase.Caption = "Fase"
        Me.mo_fase.Enabled = False
        Me.mo_fase.FieldName = "mo_fase"
        Me.mo_fase.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.mo_fase.Name = "mo_fase"
        Me.mo_fase.NTSRepositoryComboBox = Nothing
        Me.mo_fase.NTSRepositoryItemCheck = Nothing
        Me.mo_fase.NTSRepositoryItemMemo = Nothing
        Me.mo_fase.NTSRepositoryItemText = Nothing
        Me.mo_fase.OptionsColumn.AllowEdit = False
        Me.mo_fase.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.mo_fase.OptionsColumn.ReadOnly = True
        Me.mo_fase.OptionsFilter.AllowFilter = False
        Me.mo_fase.Visible = True
        Me.mo_fase.VisibleIndex = 1
        '
        'mo_descr
        '
        Me.mo_descr.AppearanceCell.Options.UseBackColor = True
        Me.mo_descr.AppearanceCell.Options.UseTextOptions = True
        Me.mo_descr.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.mo_descr.Caption = "Descr. Articolo"
        Me.mo_descr.Enabled = False
        Me.mo_descr.FieldName = "mo_descr"
        Me.mo_descr.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.mo_descr.Name = "mo_descr"
        Me.mo_descr.NTSRepositoryComboBox = Nothing
        Me.mo_descr.NTSRepositoryItemCheck = Nothing
        Me.mo_descr.NTSRepositoryItemMemo = Nothing
        Me.mo_descr.NTSRepositoryItemText = Nothing
        Me.mo_descr.OptionsColumn.AllowEdit = False
        Me.mo_descr.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.mo_descr.OptionsColumn.ReadOnly = True
        Me.mo_descr.OptionsFilter.AllowFilter = False
        Me.mo_descr.Visible = True
        Me.mo_descr.VisibleIndex = 2
        '
        'mo_quant
        '
        Me.mo_quant.AppearanceCell.Options.UseBackColor = True
        Me.mo_quant.AppearanceCell.Options.UseTextOptions = True
        Me.mo_quant.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.mo_quant.Caption = "Qta ordin."
        Me.mo_quant.Enabled = False
        Me.mo_quant.FieldName = "mo_quant"
        Me.mo_quant.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.mo_quant.Name = "mo_quant"
        Me.mo_quant.NTSRepositoryComboBox = Nothing
        Me.mo_quant.NTSRepositoryItemCheck = Nothing
        Me.mo_quant.NTSRepositoryItemMemo = Nothing
        Me.mo_quant.NTSRepositoryItemText = Nothing
        Me.mo_quant.OptionsColumn.AllowEdit = False
        Me.mo_quant.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.mo_quant.OptionsColumn.ReadOnly = True
        Me.mo_quant.OptionsFilter.AllowFilter = False
        Me.mo_quant.Visible = True
        Me.mo_quant.VisibleIndex = 3
        '
        'mo_quaeva
        '
        Me.mo_quaeva.AppearanceCell.Options.UseBackColor = True
        Me.mo_quaeva.AppearanceCell.Options.UseTextOptions = True
        Me.mo_quaeva.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.mo_quaeva.Caption = "Qta evasa"
        Me.mo_quaeva.Enabled = False
        Me.mo_quaeva.FieldName = "mo_quaeva"
        Me.mo_quaeva.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.mo_quaeva.Name = "mo_quaeva"
        Me.mo_quaeva.NTSRepositoryComboBox = Nothing
        Me.mo_quaeva.NTSRepositoryItemCheck = Nothing
        Me.mo_quaeva.NTSRepositoryItemMemo = Nothing
        Me.mo_quaeva.NTSRepositoryItemText = Nothing
        Me.mo_quaeva.OptionsColumn.AllowEdit = False
        Me.mo_quaeva.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.mo_quaeva.OptionsColumn.ReadOnly = True
        Me.mo_quaeva.OptionsFilter.AllowFilter = False
        Me.mo_quaeva.Visible = True
        Me.mo_quaeva.VisibleIndex = 4
        '
        'xx_quadaeva
        '
        Me.xx_quadaeva.AppearanceCell.Options.UseBackColor = True
        Me.xx_quadaeva.AppearanceCell.Options.UseTextOptions = True
        Me.xx_quadaeva.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.xx_quadaeva.Caption = "Qta da evadere"
        Me.xx_quadaeva.Enabled = True
        Me.xx_quadaeva.FieldName = "xx_quadaeva"
        Me.xx_quadaeva.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_quadaeva.Name = "xx_quadaeva"
        Me.xx_quadaeva.NTSRepositoryComboBox = Nothing
        Me.xx_quadaeva.NTSRepositoryItemCheck = Nothing
        Me.xx_quadaeva.NTSRepositoryItemMemo = Nothing
        Me.xx_quadaeva.NTSRepositoryItemText = Nothing
        Me.xx_quadaeva.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_quadaeva.OptionsFilter.AllowFilter = False
        Me.xx_quadaeva.Visible = True
        Me.xx_quadaeva.VisibleIndex = 5
        '
        'xx_flevasdaeva
        '
        Me.xx_flevasdaeva.AppearanceCell.Options.UseBackColor = True
        Me.xx_flevasdaeva.AppearanceCell.Options.UseTextOptions = True
        Me.xx_flevasdaeva.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.xx_flevasdaeva.Caption = "Evaso C/S"
        Me.xx_flevasdaeva.Enabled = True
        Me.xx_flevasdaeva.FieldName = "xx_flevasdaeva"
        Me.xx_flevasdaeva.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_flevasdaeva.Name = "xx_flevasdaeva"
        Me.xx_flevasdaeva.NTSRepositoryComboBox = Nothing
        Me.xx_flevasdaeva.NTSRepositoryItemCheck = Nothing
        Me.xx_flevasdaeva.NTSRepositoryItemMemo = Nothing
        Me.xx_flevasdaeva.NTSRepositoryItemText = Nothing
        Me.xx_flevasdaeva.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_flevasdaeva.OptionsFilter.AllowFilter = False
        Me.xx_flevasdaeva.Visible = True
        Me.xx_flevasdaeva.VisibleIndex = 6
        '
        'xx_qtares
        '
        Me.xx_qtares.AppearanceCell.Options.UseBackColor = True
        Me.xx_qtares.AppearanceCell.Options.UseTextOptions = True
        Me.xx_qtares.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.xx_qtares.Caption = "Qta resid."
        Me.xx_qtares.Enabled = False
        Me.xx_qtares.FieldName = "xx_qtares"
        Me.xx_qtares.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_qtares.Name = "xx_qtares"
        Me.xx_qtares.NTSRepositoryComboBox = Nothing
        Me.xx_qtares.NTSRepositoryItemCheck = Nothing
        Me.xx_qtares.NTSRepositoryItemMemo = Nothing
        Me.xx_qtares.NTSRepositoryItemText = Nothing
        Me.xx_qtares.OptionsColumn.AllowEdit = False
        Me.xx_qtares.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_qtares.OptionsColumn.ReadOnly = True
        Me.xx_qtares.OptionsFilter.AllowFilter = False
        Me.xx_qtares.Visible = True
        Me.xx_qtares.VisibleIndex = 7
        '
        'mo_tipork
        '
        Me.mo_tipork.AppearanceCell.Options.UseBackColor = True
        Me.mo_tipork.AppearanceCell.Options.UseTextOptions = True
        Me.mo_tipork.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.mo_tipork.Caption = "tipo ord."
        Me.mo_tipork.Enabled = False
        Me.mo_tipork.FieldName = "mo_tipork"
        Me.mo_tipork.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.mo_tipork.Name = "mo_tipork"
        Me.mo_tipork.NTSRepositoryComboBox = Nothing
        Me.mo_tipork.NTSRepositoryItemCheck = Nothing
        Me.mo_tipork.NTSRepositoryItemMemo = Nothing
        Me.mo_tipork.NTSRepositoryItemText = Nothing
        Me.mo_tipork.OptionsColumn.AllowEdit = False
        Me.mo_tipork.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.mo_tipork.OptionsColumn.ReadOnly = True
        Me.mo_tipork.OptionsFilter.AllowFilter = False
        Me.mo_tipork.Visible = True
        Me.mo_tipork.VisibleIndex = 8
        '
        'mo_anno
        '
        Me.mo_anno.AppearanceCell.Options.UseBackColor = True
        Me.mo_anno.AppearanceCell.Options.UseTextOptions = True
        Me.mo_anno.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.mo_anno.Caption = "Anno ord."
        Me.mo_anno.Enabled = False
        Me.mo_anno.FieldName = "mo_anno"
        Me.mo_anno.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.mo_anno.Name = "mo_anno"
        Me.mo_anno.NTSRepositoryComboBox = Nothing
        Me.mo_anno.NTSRepositoryItemCheck = Nothing
        Me.mo_anno.NTSRepositoryItemMemo = Nothing
        Me.mo_anno.NTSRepositoryItemText = Nothing
        Me.mo_anno.OptionsColumn.AllowEdit = False
        Me.mo_anno.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.mo_anno.OptionsColumn.ReadOnly = True
        Me.mo_anno.OptionsFilter.AllowFilter = False
        Me.mo_anno.Visible = True
        Me.mo_anno.VisibleIndex = 9
        '
        'mo_serie
        '
        Me.mo_serie.AppearanceCell.Options.UseBackColor = True
        Me.mo_serie.AppearanceCell.Options.UseTextOptions = True
        Me.mo_serie.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.mo_serie.Caption = "Serie ord."
        Me.mo_serie.Enabled = False
        Me.mo_serie.FieldName = "mo_serie"
        Me.mo_serie.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.mo_serie.Name = "mo_serie"
        Me.mo_serie.NTSRepositoryComboBox = Nothing
        Me.mo_serie.NTSRepositoryItemCheck = Nothing
        Me.mo_serie.NTSRepositoryItemMemo = Nothing
        Me.mo_serie.NTSRepositoryItemText = Nothing
        Me.mo_serie.OptionsColumn.AllowEdit = False
        Me.mo_serie.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.mo_serie.OptionsColumn.ReadOnly = True
        Me.mo_serie.OptionsFilter.AllowFilter = False
        Me.mo_serie.Visible = True
        Me.mo_serie.VisibleIndex = 10
        '
        'mo_numord
        '
        Me.mo_numord.AppearanceCell.Options.UseBackColor = True
        Me.mo_numord.AppearanceCell.Options.UseTextOptions = True
        Me.mo_numord.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.mo_numord.Caption = "Num. ord."
        Me.mo_numord.Enabled = False
        Me.mo_numord.FieldName = "mo_numord"
        Me.mo_numord.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.mo_numord.Name = "mo_numord"
        Me.mo_numord.NTSRepositoryComboBox = Nothing
        Me.mo_numord.NTSRepositoryItemCheck = Nothing
        Me.mo_numord.NTSRepositoryItemMemo = Nothing
        Me.mo_numord.NTSRepositoryItemText = Nothing
        Me.mo_numord.OptionsColumn.AllowEdit = False
        Me.mo_numord.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.mo_numord.OptionsColumn.ReadOnly = True
        Me.mo_numord.OptionsFilter.AllowFilter = False
        Me.mo_numord.Visible = True
        Me.mo_numord.VisibleIndex = 11
        '
        'mo_riga
        '
        Me.mo_riga.AppearanceCell.Options.UseBackColor = True
        Me.mo_riga.AppearanceCell.Options.UseTextOptions = True
        Me.mo_riga.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.mo_riga.Caption = "Riga ord."
        Me.mo_riga.Enabled = False
        Me.mo_riga.FieldName = "mo_riga"
        Me.mo_riga.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.mo_riga.Name = "mo_riga"
        Me.mo_riga.NTSRepositoryComboBox = Nothing
        Me.mo_riga.NTSRepositoryItemCheck = Nothing
        Me.mo_riga.NTSRepositoryItemMemo = Nothing
        Me.mo_riga.NTSRepositoryItemText = Nothing
        Me.mo_riga.OptionsColumn.AllowEdit = False
        Me.mo_riga.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.mo_riga.OptionsColumn.ReadOnly = True
        Me.mo_riga.OptionsFilter.AllowFilter = False
        Me.mo_riga.Visible = True
        Me.mo_riga.VisibleIndex = 12
        '
        'xx_datord
        '
        Me.xx_datord.AppearanceCell.Options.UseBackColor = True
        Me.xx_datord.AppearanceCell.Options.UseTextOptions = True
        Me.xx_datord.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.xx_datord.Caption = "Data ord."
        Me.xx_datord.Enabled = False
        Me.xx_datord.FieldName = "xx_datord"
        Me.xx_datord.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_datord.Name = "xx_datord"
        Me.xx_datord.NTSRepositoryComboBox = Nothing
        Me.xx_datord.NTSRepositoryItemCheck = Nothing
        Me.xx_datord.NTSRepositoryItemMemo = Nothing
        Me.xx_datord.NTSRepositoryItemText = Nothing
        Me.xx_datord.OptionsColumn.AllowEdit = False
        Me.xx_datord.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_datord.OptionsColumn.ReadOnly = True
        Me.xx_datord.OptionsFilter.AllowFilter = False
        Me.xx_datord.Visible = True
        Me.xx_datord.VisibleIndex = 13
        '
        'mo_datcons
        '
        Me.mo_datcons.AppearanceCell.Options.UseBackColor = True
        Me.mo_datcons.AppearanceCell.Options.UseTextOptions = True
        Me.mo_datcons.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.mo_datcons.Caption = "Data cons."
        Me.mo_datcons.Enabled = False
        Me.mo_datcons.FieldName = "mo_datcons"
        Me.mo_datcons.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.mo_datcons.Name = "mo_datcons"
        Me.mo_datcons.NTSRepositoryComboBox = Nothing
        Me.mo_datcons.NTSRepositoryItemCheck = Nothing
        Me.mo_datcons.NTSRepositoryItemMemo = Nothing
        Me.mo_datcons.NTSRepositoryItemText = Nothing
        Me.mo_datcons.OptionsColumn.AllowEdit = False
        Me.mo_datcons.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.mo_datcons.OptionsColumn.ReadOnly = True
        Me.mo_datcons.OptionsFilter.AllowFilter = False
        Me.mo_datcons.Visible = True
        Me.mo_datcons.VisibleIndex = 14
        '
        'xx_conto
        '
        Me.xx_conto.AppearanceCell.Options.UseBackColor = True
        Me.xx_conto.AppearanceCell.Options.UseTextOptions = True
        Me.xx_conto.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.xx_conto.Caption = "Conto"
        Me.xx_conto.Enabled = False
        Me.xx_conto.FieldName = "xx_conto"
        Me.xx_conto.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_conto.Name = "xx_conto"
        Me.xx_conto.NTSRepositoryComboBox = Nothing
        Me.xx_conto.NTSRepositoryItemCheck = Nothing
        Me.xx_conto.NTSRepositoryItemMemo = Nothing
        Me.xx_conto.NTSRepositoryItemText = Nothing
        Me.xx_conto.OptionsColumn.AllowEdit = False
        Me.xx_conto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_conto.OptionsColumn.ReadOnly = True
        Me.xx_conto.OptionsFilter.AllowFilter = False
        '
        'mo_magaz
        '
        Me.mo_magaz.AppearanceCell.Options.UseBackColor = True
        Me.mo_magaz.AppearanceCell.Options.UseTextOptions = True
        Me.mo_magaz.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.mo_magaz.Caption = "Magazzino"
        Me.mo_magaz.Enabled = False
        Me.mo_magaz.FieldName = "mo_magaz"
        Me.mo_magaz.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.mo_magaz.Name = "mo_magaz"
        Me.mo_magaz.NTSRepositoryComboBox = Nothing
        Me.mo_magaz.NTSRepositoryItemCheck = Nothing
        Me.mo_magaz.NTSRepositoryItemMemo = Nothing
        Me.mo_magaz.NTSRepositoryItemText = Nothing
        Me.mo_magaz.OptionsColumn.AllowEdit = False
        Me.mo_magaz.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.mo_magaz.OptionsColumn.ReadOnly = True
        Me.mo_magaz.OptionsFilter.AllowFilter = False
        '
        'xx_magaz
        '
        Me.xx_magaz.AppearanceCell.Options.UseBackColor = True
        Me.xx_magaz.AppearanceCell.Options.UseTextOptions = True
        Me.xx_magaz.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.xx_magaz.Caption = "Descr. magazzino"
        Me.xx_magaz.Enabled = False
        Me.xx_magaz.FieldName = "xx_magaz"
        Me.xx_magaz.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_magaz.Name = "xx_magaz"
        Me.xx_magaz.NTSRepositoryComboBox = Nothing
        Me.xx_magaz.NTSRepositoryItemCheck = Nothing
        Me.xx_magaz.NTSRepositoryItemMemo = Nothing
        Me.xx_magaz.NTSRepositoryItemText = Nothing
        Me.xx_magaz.OptionsColumn.AllowEdit = False
        Me.xx_magaz.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_magaz.OptionsColumn.ReadOnly = True
        Me.xx_magaz.OptionsFilter.AllowFilter = False
        '
        'xx_riferim
        '
        Me.xx_riferim.AppearanceCell.Options.UseBackColor = True
        Me.xx_riferim.AppearanceCell.Options.UseTextOptions = True
        Me.xx_riferim.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.xx_riferim.Caption = "Riferimenti"
        Me.xx_riferim.Enabled = False
        Me.xx_riferim.FieldName = "xx_riferim"
        Me.xx_riferim.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_riferim.Name = "xx_riferim"
        Me.xx_riferim.NTSRepositoryComboBox = Nothing
        Me.xx_riferim.NTSRepositoryItemCheck = Nothing
        Me.xx_riferim.NTSRepositoryItemMemo = Nothing
        Me.xx_riferim.NTSRepositoryItemText = Nothing
        Me.xx_riferim.OptionsColumn.AllowEdit = False
        Me.xx_riferim.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_riferim.OptionsColumn.ReadOnly = True
        Me.xx_riferim.OptionsFilter.AllowFilter = False
        '
        'mo_note
        '
        Me.mo_note.AppearanceCell.Options.UseBackColor = True
        Me.mo_note.AppearanceCell.Options.UseTextOptions = True
        Me.mo_note.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.mo_note.Caption = "Note riga"
        Me.mo_note.Enabled = False
        Me.mo_note.FieldName = "mo_note"
        Me.mo_note.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.mo_note.Name = "mo_note"
        Me.mo_note.NTSRepositoryComboBox = Nothing
        Me.mo_note.NTSRepositoryItemCheck = Nothing
        Me.mo_note.NTSRepositoryItemMemo = Nothing
        Me.mo_note.NTSRepositoryItemText = Nothing
        Me.mo_note.OptionsColumn.AllowEdit = False
        Me.mo_note.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.mo_note.OptionsColumn.ReadOnly = True
        Me.mo_note.OptionsFilter.AllowFilter = False
        '
        'mo_prezzo
        '
        Me.mo_prezzo.AppearanceCell.Options.UseBackColor = True
        Me.mo_prezzo.AppearanceCell.Options.UseTextOptions = True
        Me.mo_prezzo.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.mo_prezzo.Caption = "Prezzo"
        Me.mo_prezzo.Enabled = False
        Me.mo_prezzo.FieldName = "mo_prezzo"
        Me.mo_prezzo.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.mo_prezzo.Name = "mo_prezzo"
        Me.mo_prezzo.NTSRepositoryComboBox = Nothing
        Me.mo_prezzo.NTSRepositoryItemCheck = Nothing
        Me.mo_prezzo.NTSRepositoryItemMemo = Nothing
        Me.mo_prezzo.NTSRepositoryItemText = Nothing
        Me.mo_prezzo.OptionsColumn.AllowEdit = False
        Me.mo_prezzo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.mo_prezzo.OptionsColumn.ReadOnly = True
        Me.mo_prezzo.OptionsFilter.AllowFilter = False
        '
        'mo_scont1
        '
        Me.mo_scont1.AppearanceCell.Options.UseBackColor = True
        Me.mo_scont1.AppearanceCell.Options.UseTextOptions = True
        Me.mo_scont1.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.mo_scont1.Caption = "Sc. 1"
        Me.mo_scont1.Enabled = False
        Me.mo_scont1.FieldName = "mo_scont1"
        Me.mo_scont1.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.mo_scont1.Name = "mo_scont1"
        Me.mo_scont1.NTSRepositoryComboBox = Nothing
        Me.mo_scont1.NTSRepositoryItemCheck = Nothing
        Me.mo_scont1.NTSRepositoryItemMemo = Nothing
        Me.mo_scont1.NTSRepositoryItemText = Nothing
        Me.mo_scont1.OptionsColumn.AllowEdit = False
        Me.mo_scont1.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.mo_scont1.OptionsColumn.ReadOnly = True
        Me.mo_scont1.OptionsFilter.AllowFilter = False
        '
        'mo_scont2
        '
        Me.mo_scont2.AppearanceCell.Options.UseBackColor = True
        Me.mo_scont2.AppearanceCell.Options.UseTextOptions = True
        Me.mo_scont2.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.mo_scont2.Caption = "Sc. 2"
        Me.mo_scont2.Enabled = False
        Me.mo_scont2.FieldName = "mo_scont2"
        Me.mo_scont2.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.mo_scont2.Name = "mo_scont2"
        Me.mo_scont2.NTSRepositoryComboBox = Nothing
        Me.mo_scont2.NTSRepositoryItemCheck = Nothing
        Me.mo_scont2.NTSRepositoryItemMemo = Nothing
        Me.mo_scont2.NTSRepositoryItemText = Nothing
        Me.mo_scont2.OptionsColumn.AllowEdit = False
        Me.mo_scont2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.mo_scont2.OptionsColumn.ReadOnly = True
        Me.mo_scont2.OptionsFilter.AllowFilter = False
        '
        'mo_scont3
        '
        Me.mo_scont3.AppearanceCell.Options.UseBackColor = True
        Me.mo_scont3.AppearanceCell.Options.UseTextOptions = True
        Me.mo_scont3.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.mo_scont3.Caption = "Sc. 3"
        Me.mo_scont3.Enabled = False
        Me.mo_scont3.FieldName = "mo_scont3"
        Me.mo_scont3.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.mo_scont3.Name = "mo_scont3"
        Me.mo_scont3.NTSRepositoryComboBox = Nothing
        Me.mo_scont3.NTSRepositoryItemCheck = Nothing
        Me.mo_scont3.NTSRepositoryItemMemo = Nothing
        Me.mo_scont3.NTSRepositoryItemText = Nothing
        Me.mo_scont3.OptionsColumn.AllowEdit = False
        Me.mo_scont3.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.mo_scont3.OptionsColumn.ReadOnly = True
        Me.mo_scont3.OptionsFilter.AllowFilter = False
        '
        'mo_scont4
        '
        Me.mo_scont4.AppearanceCell.Options.UseBackColor = True
        Me.mo_scont4.AppearanceCell.Options.UseTextOptions = True
        Me.mo_scont4.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.mo_scont4.Caption = "Sc. 4"
        Me.mo_scont4.Enabled = False
        Me.mo_scont4.FieldName = "mo_scont4"
        Me.mo_scont4.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.mo_scont4.Name = "mo_scont4"
        Me.mo_scont4.NTSRepositoryComboBox = Nothing
        Me.mo_scont4.NTSRepositoryItemCheck = Nothing
        Me.mo_scont4.NTSRepositoryItemMemo = Nothing
        Me.mo_scont4.NTSRepositoryItemText = Nothing
        Me.mo_scont4.OptionsColumn.AllowEdit = False
        Me.mo_scont4.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.mo_scont4.OptionsColumn.ReadOnly = True
        Me.mo_scont4.OptionsFilter.AllowFilter = False
        '
        'mo_scont5
        '
        Me.mo_scont5.AppearanceCell.Options.UseBackColor = True
        Me.mo_scont5.AppearanceCell.Options.UseTextOptions = True
        Me.mo_scont5.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.mo_scont5.Caption = "Sc. 5"
        Me.mo_scont5.Enabled = False
        Me.mo_scont5.FieldName = "mo_scont5"
        Me.mo_scont5.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.mo_scont5.Name = "mo_scont5"
        Me.mo_scont5.NTSRepositoryComboBox = Nothing
        Me.mo_scont5.NTSRepositoryItemCheck = Nothing
        Me.mo_scont5.NTSRepositoryItemMemo = Nothing
        Me.mo_scont5.NTSRepositoryItemText = Nothing
        Me.mo_scont5.OptionsColumn.AllowEdit = False
        Me.mo_scont5.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.mo_scont5.OptionsColumn.ReadOnly = True
        Me.mo_scont5.OptionsFilter.AllowFilter = False
        '
        'mo_scont6
        '
        Me.mo_scont6.AppearanceCell.Options.UseBackColor = True
        Me.mo_scont6.AppearanceCell.Options.UseTextOptions = True
        Me.mo_scont6.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.mo_scont6.Caption = "Sc. 6"
        Me.mo_scont6.Enabled = False
        Me.mo_scont6.FieldName = "mo_scont6"
        Me.mo_scont6.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.mo_scont6.Name = "mo_scont6"
        Me.mo_scont6.NTSRepositoryComboBox = Nothing
        Me.mo_scont6.NTSRepositoryItemCheck = Nothing
        Me.mo_scont6.NTSRepositoryItemMemo = Nothing
        Me.mo_scont6.NTSRepositoryItemText = Nothing
        Me.mo_scont6.OptionsColumn.AllowEdit = False
        Me.mo_scont6.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.mo_scont6.OptionsColumn.ReadOnly = True
        Me.mo_scont6.OptionsFilter.AllowFilter = False
        '
        'mo_commeca
        '
        Me.mo_commeca.AppearanceCell.Options.UseBackColor = True
        Me.mo_commeca.AppearanceCell.Options.UseTextOptions = True
        Me.mo_commeca.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.mo_commeca.Caption = "Commessa"
        Me.mo_commeca.Enabled = False
        Me.mo_commeca.FieldName = "mo_commeca"
        Me.mo_commeca.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.mo_commeca.Name = "mo_commeca"
        Me.mo_commeca.NTSRepositoryComboBox = Nothing
        Me.mo_commeca.NTSRepositoryItemCheck = Nothing
        Me.mo_commeca.NTSRepositoryItemMemo = Nothing
        Me.mo_commeca.NTSRepositoryItemText = Nothing
        Me.mo_commeca.OptionsColumn.AllowEdit = False
        Me.mo_commeca.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.mo_commeca.OptionsColumn.ReadOnly = True
        Me.mo_commeca.OptionsFilter.AllowFilter = False
        '
        'mo_subcommeca
        '
        Me.mo_subcommeca.AppearanceCell.Options.UseBackColor = True
        Me.mo_subcommeca.AppearanceCell.Options.UseTextOptions = True
        Me.mo_subcommeca.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.mo_subcommeca.Caption = "S. comm."
        Me.mo_subcommeca.Enabled = False
        Me.mo_subcommeca.FieldName = "mo_subcommeca"
        Me.mo_subcommeca.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.mo_subcommeca.Name = "mo_subcommeca"
        Me.mo_subcommeca.NTSRepositoryComboBox = Nothing
        Me.mo_subcommeca.NTSRepositoryItemCheck = Nothing
        Me.mo_subcommeca.NTSRepositoryItemMemo = Nothing
        Me.mo_subcommeca.NTSRepositoryItemText = Nothing
        Me.mo_subcommeca.OptionsColumn.AllowEdit = False
        Me.mo_subcommeca.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.mo_subcommeca.OptionsColumn.ReadOnly = True
        Me.mo_subcommeca.OptionsFilter.AllowFilter = False
        '
        'xx_codpaga
        '
        Me.xx_codpaga.AppearanceCell.Options.UseBackColor = True
        Me.xx_codpaga.AppearanceCell.Options.UseTextOptions = True
        Me.xx_codpaga.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.xx_codpaga.Caption = "Cod. pagamento"
        Me.xx_codpaga.Enabled = False
        Me.xx_codpaga.FieldName = "xx_codpaga"
        Me.xx_codpaga.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_codpaga.Name = "xx_codpaga"
        Me.xx_codpaga.NTSRepositoryComboBox = Nothing
        Me.xx_codpaga.NTSRepositoryItemCheck = Nothing
        Me.xx_codpaga.NTSRepositoryItemMemo = Nothing
        Me.xx_codpaga.NTSRepositoryItemText = Nothing
        Me.xx_codpaga.OptionsColumn.AllowEdit = False
        Me.xx_codpaga.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_codpaga.OptionsColumn.ReadOnly = True
        Me.xx_codpaga.OptionsFilter.AllowFilter = False
        '
        'xx_coddest
        '
        Me.xx_coddest.AppearanceCell.Options.UseBackColor = True
        Me.xx_coddest.AppearanceCell.Options.UseTextOptions = True
        Me.xx_coddest.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.xx_coddest.Caption = "Destinazione 1"
        Me.xx_coddest.Enabled = False
        Me.xx_coddest.FieldName = "xx_coddest"
        Me.xx_coddest.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_coddest.Name = "xx_coddest"
        Me.xx_coddest.NTSRepositoryComboBox = Nothing
        Me.xx_coddest.NTSRepositoryItemCheck = Nothing
        Me.xx_coddest.NTSRepositoryItemMemo = Nothing
        Me.xx_coddest.NTSRepositoryItemText = Nothing
        Me.xx_coddest.OptionsColumn.AllowEdit = False
        Me.xx_coddest.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_coddest.OptionsColumn.ReadOnly = True
        Me.xx_coddest.OptionsFilter.AllowFilter = False
        '
        'NtsGridView1
        '
        Me.NtsGridView1.ActiveFilterEnabled = False
        Me.NtsGridView1.CustomizationFormBounds = New System.Drawing.Rectangle(592, 326, 208, 170)
        Me.NtsGridView1.Enabled = True
        Me.NtsGridView1.GridControl = Me.grHlbc
        Me.NtsGridView1.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.NtsGridView1.MinRowHeight = 14
        Me.NtsGridView1.Name = "NtsGridView1"
        Me.NtsGridView1.NTSAllowDelete = True
        Me.NtsGridView1.NTSAllowInsert = True
        Me.NtsGridView1.NTSAllowUpdate = True
        Me.NtsGridView1.NTSMenuContext = Nothing
        Me.NtsGridView1.OptionsCustomization.AllowRowSizing = True
        Me.NtsGridView1.OptionsFilter.AllowFilterEditor = False
        Me.NtsGridView1.OptionsNavigation.EnterMoveNextColumn = True
        Me.NtsGridView1.OptionsNavigation.UseTabKey = False
        Me.NtsGridView1.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.NtsGridView1.OptionsView.ColumnAutoWidth = False
        Me.NtsGridView1.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.NtsGridView1.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.NtsGridView1.OptionsView.ShowGroupPanel = False
        Me.NtsGridView1.RowHeight = 14
        '
        'pnBottom
        '
        Me.pnBottom.AllowDrop = True
        Me.pnBottom.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnBottom.Appearance.Options.UseBackColor = True
        Me.pnBottom.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnBottom.Controls.Add(Me.edBarcode)
        Me.pnBottom.Controls.Add(Me.lbTipo)
        Me.pnBottom.Controls.Add(Me.cmdTermina)
        Me.pnBottom.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnBottom.Location = New System.Drawing.Point(0, 281)
        Me.pnBottom.Name = "pnBottom"
        Me.pnBottom.NTSActiveTrasparency = True
        Me.pnBottom.Size = New System.Drawing.Size(711, 35)
        Me.pnBottom.TabIndex = 4
        Me.pnBottom.Text = "NtsPanel1"
        '
        'edBarcode
        '
        Me.edBarcode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edBarcode.Cursor = System.Windows.Forms.Cursors.Default
        Me.edBarcode.Location = New System.Drawing.Point(434, 8)
        Me.edBarcode.Name = "edBarcode"
        Me.edBarcode.NTSDbField = ""
        Me.edBarcode.NTSForzaVisZoom = False
        Me.edBarcode.NTSOldValue = ""
        Me.edBarcode.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edBarcode.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edBarcode.Properties.AutoHeight = False
        Me.edBarcode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edBarcode.Properties.MaxLength = 65536
        Me.edBarcode.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edBarcode.Size = New System.Drawing.Size(148, 20)
        Me.edBarcode.TabIndex = 16
        '
        'lbTipo
        '
        Me.lbTipo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbTipo.AutoSize = True
        Me.lbTipo.BackColor = System.Drawing.Color.Transparent
        Me.lbTipo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTipo.ForeColor = System.Drawing.Color.Red
        Me.lbTipo.Location = New System.Drawing.Point(260, 9)
        Me.lbTipo.Name = "lbTipo"
        Me.lbTipo.NTSDbField = ""
        Me.lbTipo.Size = New System.Drawing.Size(146, 16)
        Me.lbTipo.TabIndex = 17
        Me.lbTipo.Text = "Modalita: ACQUISISCI"
        Me.lbTipo.Tooltip = ""
        Me.lbTipo.UseMnemonic = False
        '
        'cmdTermina
        '
        Me.cmdTermina.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdTermina.ImageText = ""
        Me.cmdTermina.Location = New System.Drawing.Point(589, 8)
        Me.cmdTermina.Margin = New System.Windows.Forms.Padding(3, 1, 3, 2)
        Me.cmdTermina.Name = "cmdTermina"
        Me.cmdTermina.NTSContextMenu = Nothing
        Me.cmdTermina.Size = New System.Drawing.Size(110, 24)
        Me.cmdTermina.TabIndex = 15
        Me.cmdTermina.Text = "Termina"
        '
        'FRMVEHLBC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(711, 316)
        Me.Controls.Add(Me.pnGrid)
        Me.Controls.Add(Me.pnButton)
        Me.Controls.Add(Me.pnBottom)
        Me.MinimizeBox = False
        Me.Name = "FRMVEHLBC"
        Me.Text = "SELEZIONE RIGHE D'ORDINE CON BARCODE"
        CType(Me.pnButton, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnButton.ResumeLayout(False)
        CType(Me.pnGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnGrid.ResumeLayout(False)
        CType(Me.grHlbc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvHlbc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NtsGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnBottom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnBottom.ResumeLayout(False)
        Me.pnBottom.PerformLayout()
        CType(Me.edBarcode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
