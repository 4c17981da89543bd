Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Partial Class FRMDBLOMA
    Inherits SytaVan.FRM__CHIL

#Region " Windows Form Designer generated code "

    Public WithEvents ar_codart As SytaVan.NTSGridColumn
    Public WithEvents ar_descr As SytaVan.NTSGridColumn
    Public WithEvents ar_scomin As SytaVan.NTSGridColumn
    Public WithEvents xx_lottox As SytaVan.NTSGridColumn
    Public WithEvents ar_desint As SytaVan.NTSGridColumn
    Public WithEvents ar_inesaur As SytaVan.NTSGridColumn
    Public WithEvents ar_ripriord As SytaVan.NTSGridColumn
    Public WithEvents ar_codvar1 As SytaVan.NTSGridColumn
    Public WithEvents ar_codvar2 As SytaVan.NTSGridColumn
    Public WithEvents ar_sublotto As SytaVan.NTSGridColumn
    Public WithEvents ar_codvar3 As SytaVan.NTSGridColumn
    Public WithEvents ar_formula As SytaVan.NTSGridColumn
    Public WithEvents ar_scomax As SytaVan.NTSGridColumn
    Public WithEvents ar_perragg As SytaVan.NTSGridColumn
    Public WithEvents pnButton As SytaVan.NTSPanel
    Public WithEvents grLoma As SytaVan.NTSGrid
    Public WithEvents grvLoma As SytaVan.NTSGridView
    Public WithEvents cmdZoom As SytaVan.NTSButton
    Public WithEvents cmdConferma As SytaVan.NTSButton
    Public WithEvents cmdMatricole As SytaVan.NTSButton
    Public WithEvents cmdLotti As SytaVan.NTSButton
    Public WithEvents cmdSpezzaLotto As SytaVan.NTSButton
    Public WithEvents cmdAnnulla As SytaVan.NTSButton
    Public WithEvents ar_ubicaz As SytaVan.NTSGridColumn
    Public WithEvents ar_scosic As SytaVan.NTSGridColumn

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesta da Progettazione Windows Form
    Public components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    Public Overridable Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRMDBLOMA))
        Me.ar_codart = New SytaVan.NTSGridColumn()
        Me.ar_descr = New SytaVan.NTSGridColumn()
        Me.ar_scomin = New SytaVan.NTSGridColumn()
        Me.xx_lottox = New SytaVan.NTSGridColumn()
        Me.ar_desint = New SytaVan.NTSGridColumn()
        Me.ar_inesaur = New SytaVan.NTSGridColumn()
        Me.ar_ripriord = New SytaVan.NTSGridColumn()
        Me.ar_codvar1 = New SytaVan.NTSGridColumn()
        Me.ar_codvar2 = New SytaVan.NTSGridColumn()
        Me.ar_sublotto = New SytaVan.NTSGridColumn()
        Me.ar_codvar3 = New SytaVan.NTSGridColumn()
        Me.ar_formula = New SytaVan.NTSGridColumn()
        Me.ar_scomax = New SytaVan.NTSGridColumn()
        Me.ar_perragg = New SytaVan.NTSGridColumn()
        Me.ar_scosic = New SytaVan.NTSGridColumn()
        Me.pnButton = New SytaVan.NTSPanel()
        Me.cmdAnnulla = New SytaVan.NTSButton()
        Me.cmdSpezzaLotto = New SytaVan.NTSButton()
        Me.cmdConferma = New SytaVan.NTSButton()
        Me.cmdMatricole = New SytaVan.NTSButton()
        Me.cmdLotti = New SytaVan.NTSButton()
        Me.cmdZoom = New SytaVan.NTSButton()
        Me.grLoma = New SytaVan.NTSGrid()
        Me.grvLoma = New SytaVan.NTSGridView()
        Me.ar_ubicaz = New SytaVan.NTSGridColumn()
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnButton, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnButton.SuspendLayout()
        CType(Me.grLoma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvLoma, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'frmPopup
        '
        Me.frmPopup.Appearance.BackColor = System.Drawing.Color.Red
        Me.frmPopup.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.frmPopup.Appearance.Image = CType(resources.GetObject("frmPopup.Appearance.Image"), System.Drawing.Image)
        Me.frmPopup.Appearance.Options.UseBackColor = True
        Me.frmPopup.Appearance.Options.UseImage = True
        Me.frmPopup.ClientSize = New System.Drawing.Size(77, 21)
        '
        'frmAuto
        '
        Me.frmAuto.Appearance.BackColor = System.Drawing.Color.Black
        Me.frmAuto.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.frmAuto.Appearance.Options.UseBackColor = True
        Me.frmAuto.Appearance.Options.UseImage = True
        '
        'ar_codart
        '
        Me.ar_codart.AppearanceCell.Options.UseBackColor = True
        Me.ar_codart.AppearanceCell.Options.UseTextOptions = True
        Me.ar_codart.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ar_codart.Caption = "Articolo"
        Me.ar_codart.Enabled = False
        Me.ar_codart.FieldName = "ar_codart"
        Me.ar_codart.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ar_codart.Name = "ar_codart"
        Me.ar_codart.NTSRepositoryComboBox = Nothing
        Me.ar_codart.NTSRepositoryItemCheck = Nothing
        Me.ar_codart.NTSRepositoryItemMemo = Nothing
        Me.ar_codart.NTSRepositoryItemText = Nothing
        Me.ar_codart.OptionsColumn.AllowEdit = False
        Me.ar_codart.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ar_codart.OptionsColumn.ReadOnly = True
        Me.ar_codart.OptionsFilter.AllowFilter = False
        Me.ar_codart.Visible = True
        Me.ar_codart.VisibleIndex = 0
        '
        'ar_descr
        '
        Me.ar_descr.AppearanceCell.Options.UseBackColor = True
        Me.ar_descr.AppearanceCell.Options.UseTextOptions = True
        Me.ar_descr.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ar_descr.Caption = "Descrizione"
        Me.ar_descr.Enabled = False
        Me.ar_descr.FieldName = "ar_descr"
        Me.ar_descr.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ar_descr.Name = "ar_descr"
        Me.ar_descr.NTSRepositoryComboBox = Nothing
        Me.ar_descr.NTSRepositoryItemCheck = Nothing
        Me.ar_descr.NTSRepositoryItemMemo = Nothing
        Me.ar_descr.NTSRepositoryItemText = Nothing
        Me.ar_descr.OptionsColumn.AllowEdit = False
        Me.ar_descr.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ar_descr.OptionsColumn.ReadOnly = True
        Me.ar_descr.OptionsFilter.AllowFilter = False
        Me.ar_descr.Visible = True
        Me.ar_descr.VisibleIndex = 1
        '
        'ar_scomin
        '
        Me.ar_scomin.AppearanceCell.Options.UseBackColor = True
        Me.ar_scomin.AppearanceCell.Options.UseTextOptions = True
        Me.ar_scomin.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ar_scomin.Caption = "Quant."
        Me.ar_scomin.Enabled = False
        Me.ar_scomin.FieldName = "ar_scomin"
        Me.ar_scomin.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ar_scomin.Name = "ar_scomin"
        Me.ar_scomin.NTSRepositoryComboBox = Nothing
        Me.ar_scomin.NTSRepositoryItemCheck = Nothing
        Me.ar_scomin.NTSRepositoryItemMemo = Nothing
        Me.ar_scomin.NTSRepositoryItemText = Nothing
        Me.ar_scomin.OptionsColumn.AllowEdit = False
        Me.ar_scomin.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ar_scomin.OptionsColumn.ReadOnly = True
        Me.ar_scomin.OptionsFilter.AllowFilter = False
        Me.ar_scomin.Visible = True
        Me.ar_scomin.VisibleIndex = 2
        '
        'xx_lottox
        '
        Me.xx_lottox.AppearanceCell.Options.UseBackColor = True
        Me.xx_lottox.AppearanceCell.Options.UseTextOptions = True
        Me.xx_lottox.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.xx_lottox.Caption = "Lotto"
        Me.xx_lottox.Enabled = True
        Me.xx_lottox.FieldName = "xx_lottox"
        Me.xx_lottox.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.xx_lottox.Name = "xx_lottox"
        Me.xx_lottox.NTSRepositoryComboBox = Nothing
        Me.xx_lottox.NTSRepositoryItemCheck = Nothing
        Me.xx_lottox.NTSRepositoryItemMemo = Nothing
        Me.xx_lottox.NTSRepositoryItemText = Nothing
        Me.xx_lottox.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.xx_lottox.OptionsFilter.AllowFilter = False
        Me.xx_lottox.Visible = True
        Me.xx_lottox.VisibleIndex = 3
        '
        'ar_desint
        '
        Me.ar_desint.AppearanceCell.Options.UseBackColor = True
        Me.ar_desint.AppearanceCell.Options.UseTextOptions = True
        Me.ar_desint.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ar_desint.Caption = "Matricola"
        Me.ar_desint.Enabled = True
        Me.ar_desint.FieldName = "ar_desint"
        Me.ar_desint.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ar_desint.Name = "ar_desint"
        Me.ar_desint.NTSRepositoryComboBox = Nothing
        Me.ar_desint.NTSRepositoryItemCheck = Nothing
        Me.ar_desint.NTSRepositoryItemMemo = Nothing
        Me.ar_desint.NTSRepositoryItemText = Nothing
        Me.ar_desint.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ar_desint.OptionsFilter.AllowFilter = False
        Me.ar_desint.Visible = True
        Me.ar_desint.VisibleIndex = 4
        '
        'ar_inesaur
        '
        Me.ar_inesaur.AppearanceCell.Options.UseBackColor = True
        Me.ar_inesaur.AppearanceCell.Options.UseTextOptions = True
        Me.ar_inesaur.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ar_inesaur.Caption = "Rich. lotto"
        Me.ar_inesaur.Enabled = False
        Me.ar_inesaur.FieldName = "ar_inesaur"
        Me.ar_inesaur.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ar_inesaur.Name = "ar_inesaur"
        Me.ar_inesaur.NTSRepositoryComboBox = Nothing
        Me.ar_inesaur.NTSRepositoryItemCheck = Nothing
        Me.ar_inesaur.NTSRepositoryItemMemo = Nothing
        Me.ar_inesaur.NTSRepositoryItemText = Nothing
        Me.ar_inesaur.OptionsColumn.AllowEdit = False
        Me.ar_inesaur.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ar_inesaur.OptionsColumn.ReadOnly = True
        Me.ar_inesaur.OptionsFilter.AllowFilter = False
        Me.ar_inesaur.Visible = True
        Me.ar_inesaur.VisibleIndex = 5
        '
        'ar_ripriord
        '
        Me.ar_ripriord.AppearanceCell.Options.UseBackColor = True
        Me.ar_ripriord.AppearanceCell.Options.UseTextOptions = True
        Me.ar_ripriord.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ar_ripriord.Caption = "Rich.Matr."
        Me.ar_ripriord.Enabled = False
        Me.ar_ripriord.FieldName = "ar_ripriord"
        Me.ar_ripriord.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ar_ripriord.Name = "ar_ripriord"
        Me.ar_ripriord.NTSRepositoryComboBox = Nothing
        Me.ar_ripriord.NTSRepositoryItemCheck = Nothing
        Me.ar_ripriord.NTSRepositoryItemMemo = Nothing
        Me.ar_ripriord.NTSRepositoryItemText = Nothing
        Me.ar_ripriord.OptionsColumn.AllowEdit = False
        Me.ar_ripriord.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ar_ripriord.OptionsColumn.ReadOnly = True
        Me.ar_ripriord.OptionsFilter.AllowFilter = False
        Me.ar_ripriord.Visible = True
        Me.ar_ripriord.VisibleIndex = 6
        '
        'ar_codvar1
        '
        Me.ar_codvar1.AppearanceCell.Options.UseBackColor = True
        Me.ar_codvar1.AppearanceCell.Options.UseTextOptions = True
        Me.ar_codvar1.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ar_codvar1.Caption = "Riga Scarico"
        Me.ar_codvar1.Enabled = False
        Me.ar_codvar1.FieldName = "ar_codvar1"
        Me.ar_codvar1.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ar_codvar1.Name = "ar_codvar1"
        Me.ar_codvar1.NTSRepositoryComboBox = Nothing
        Me.ar_codvar1.NTSRepositoryItemCheck = Nothing
        Me.ar_codvar1.NTSRepositoryItemMemo = Nothing
        Me.ar_codvar1.NTSRepositoryItemText = Nothing
        Me.ar_codvar1.OptionsColumn.AllowEdit = False
        Me.ar_codvar1.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ar_codvar1.OptionsColumn.ReadOnly = True
        Me.ar_codvar1.OptionsFilter.AllowFilter = False
        Me.ar_codvar1.Visible = True
        Me.ar_codvar1.VisibleIndex = 7
        '
        'ar_codvar2
        '
        Me.ar_codvar2.AppearanceCell.Options.UseBackColor = True
        Me.ar_codvar2.AppearanceCell.Options.UseTextOptions = True
        Me.ar_codvar2.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ar_codvar2.Caption = "Riga"
        Me.ar_codvar2.Enabled = False
        Me.ar_codvar2.FieldName = "ar_codvar2"
        Me.ar_codvar2.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ar_codvar2.Name = "ar_codvar2"
        Me.ar_codvar2.NTSRepositoryComboBox = Nothing
        Me.ar_codvar2.NTSRepositoryItemCheck = Nothing
        Me.ar_codvar2.NTSRepositoryItemMemo = Nothing
        Me.ar_codvar2.NTSRepositoryItemText = Nothing
        Me.ar_codvar2.OptionsColumn.AllowEdit = False
        Me.ar_codvar2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ar_codvar2.OptionsColumn.ReadOnly = True
        Me.ar_codvar2.OptionsFilter.AllowFilter = False
        Me.ar_codvar2.Visible = True
        Me.ar_codvar2.VisibleIndex = 8
        '
        'ar_sublotto
        '
        Me.ar_sublotto.AppearanceCell.Options.UseBackColor = True
        Me.ar_sublotto.AppearanceCell.Options.UseTextOptions = True
        Me.ar_sublotto.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ar_sublotto.Caption = "Magazzino"
        Me.ar_sublotto.Enabled = False
        Me.ar_sublotto.FieldName = "ar_sublotto"
        Me.ar_sublotto.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ar_sublotto.Name = "ar_sublotto"
        Me.ar_sublotto.NTSRepositoryComboBox = Nothing
        Me.ar_sublotto.NTSRepositoryItemCheck = Nothing
        Me.ar_sublotto.NTSRepositoryItemMemo = Nothing
        Me.ar_sublotto.NTSRepositoryItemText = Nothing
        Me.ar_sublotto.OptionsColumn.AllowEdit = False
        Me.ar_sublotto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ar_sublotto.OptionsColumn.ReadOnly = True
        Me.ar_sublotto.OptionsFilter.AllowFilter = False
        Me.ar_sublotto.Visible = True
        Me.ar_sublotto.VisibleIndex = 9
        '
        'ar_codvar3
        '
        Me.ar_codvar3.AppearanceCell.Options.UseBackColor = True
        Me.ar_codvar3.AppearanceCell.Options.UseTextOptions = True
        Me.ar_codvar3.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ar_codvar3.Caption = "Fase"
        Me.ar_codvar3.Enabled = False
        Me.ar_codvar3.FieldName = "ar_codvar3"
        Me.ar_codvar3.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ar_codvar3.Name = "ar_codvar3"
        Me.ar_codvar3.NTSRepositoryComboBox = Nothing
        Me.ar_codvar3.NTSRepositoryItemCheck = Nothing
        Me.ar_codvar3.NTSRepositoryItemMemo = Nothing
        Me.ar_codvar3.NTSRepositoryItemText = Nothing
        Me.ar_codvar3.OptionsColumn.AllowEdit = False
        Me.ar_codvar3.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ar_codvar3.OptionsColumn.ReadOnly = True
        Me.ar_codvar3.OptionsFilter.AllowFilter = False
        Me.ar_codvar3.Visible = True
        Me.ar_codvar3.VisibleIndex = 10
        '
        'ar_formula
        '
        Me.ar_formula.AppearanceCell.Options.UseBackColor = True
        Me.ar_formula.AppearanceCell.Options.UseTextOptions = True
        Me.ar_formula.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ar_formula.Caption = "Descr. fase"
        Me.ar_formula.Enabled = False
        Me.ar_formula.FieldName = "ar_formula"
        Me.ar_formula.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ar_formula.Name = "ar_formula"
        Me.ar_formula.NTSRepositoryComboBox = Nothing
        Me.ar_formula.NTSRepositoryItemCheck = Nothing
        Me.ar_formula.NTSRepositoryItemMemo = Nothing
        Me.ar_formula.NTSRepositoryItemText = Nothing
        Me.ar_formula.OptionsColumn.AllowEdit = False
        Me.ar_formula.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ar_formula.OptionsColumn.ReadOnly = True
        Me.ar_formula.OptionsFilter.AllowFilter = False
        Me.ar_formula.Visible = True
        Me.ar_formula.VisibleIndex = 11
        '
        'ar_scomax
        '
        Me.ar_scomax.AppearanceCell.Options.UseBackColor = True
        Me.ar_scomax.AppearanceCell.Options.UseTextOptions = True
        Me.ar_scomax.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ar_scomax.Caption = "Qta Scart."
        Me.ar_scomax.Enabled = False
        Me.ar_scomax.FieldName = "ar_scomax"
        Me.ar_scomax.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ar_scomax.Name = "ar_scomax"
        Me.ar_scomax.NTSRepositoryComboBox = Nothing
        Me.ar_scomax.NTSRepositoryItemCheck = Nothing
        Me.ar_scomax.NTSRepositoryItemMemo = Nothing
        Me.ar_scomax.NTSRepositoryItemText = Nothing
        Me.ar_scomax.OptionsColumn.AllowEdit = False
        Me.ar_scomax.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ar_scomax.OptionsColumn.ReadOnly = True
        Me.ar_scomax.OptionsFilter.AllowFilter = False
        '
        'ar_perragg
        '
        Me.ar_perragg.AppearanceCell.Options.UseBackColor = True
        Me.ar_perragg.AppearanceCell.Options.UseTextOptions = True
        Me.ar_perragg.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ar_perragg.Caption = "Scarico Prod"
        Me.ar_perragg.Enabled = False
        Me.ar_perragg.FieldName = "ar_perragg"
        Me.ar_perragg.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ar_perragg.Name = "ar_perragg"
        Me.ar_perragg.NTSRepositoryComboBox = Nothing
        Me.ar_perragg.NTSRepositoryItemCheck = Nothing
        Me.ar_perragg.NTSRepositoryItemMemo = Nothing
        Me.ar_perragg.NTSRepositoryItemText = Nothing
        Me.ar_perragg.OptionsColumn.AllowEdit = False
        Me.ar_perragg.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ar_perragg.OptionsColumn.ReadOnly = True
        Me.ar_perragg.OptionsFilter.AllowFilter = False
        Me.ar_perragg.Visible = True
        Me.ar_perragg.VisibleIndex = 12
        '
        'ar_scosic
        '
        Me.ar_scosic.AppearanceCell.Options.UseBackColor = True
        Me.ar_scosic.AppearanceCell.Options.UseTextOptions = True
        Me.ar_scosic.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ar_scosic.Caption = "Riga cambiata"
        Me.ar_scosic.Enabled = False
        Me.ar_scosic.FieldName = "ar_scosic"
        Me.ar_scosic.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ar_scosic.Name = "ar_scosic"
        Me.ar_scosic.NTSRepositoryComboBox = Nothing
        Me.ar_scosic.NTSRepositoryItemCheck = Nothing
        Me.ar_scosic.NTSRepositoryItemMemo = Nothing
        Me.ar_scosic.NTSRepositoryItemText = Nothing
        Me.ar_scosic.OptionsColumn.AllowEdit = False
        Me.ar_scosic.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ar_scosic.OptionsColumn.ReadOnly = True
        Me.ar_scosic.OptionsFilter.AllowFilter = False
        Me.ar_scosic.Visible = True
        Me.ar_scosic.VisibleIndex = 13
        '
        'pnButton
        '
        Me.pnButton.AllowDrop = True
        Me.pnButton.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnButton.Appearance.Options.UseBackColor = True
        Me.pnButton.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnButton.Controls.Add(Me.cmdAnnulla)
        Me.pnButton.Controls.Add(Me.cmdSpezzaLotto)
        Me.pnButton.Controls.Add(Me.cmdConferma)
        Me.pnButton.Controls.Add(Me.cmdMatricole)
        Me.pnButton.Controls.Add(Me.cmdLotti)
        Me.pnButton.Controls.Add(Me.cmdZoom)
        Me.pnButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnButton.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnButton.Location = New System.Drawing.Point(0, 315)
        Me.pnButton.Name = "pnButton"
        Me.pnButton.NTSActiveTrasparency = True
        Me.pnButton.Size = New System.Drawing.Size(695, 51)
        Me.pnButton.TabIndex = 1
        Me.pnButton.Text = "NtsPanel1"
        '
        'cmdAnnulla
        '
        Me.cmdAnnulla.ImagePath = ""
        Me.cmdAnnulla.ImageText = ""
        Me.cmdAnnulla.Location = New System.Drawing.Point(12, 15)
        Me.cmdAnnulla.Name = "cmdAnnulla"
        Me.cmdAnnulla.NTSContextMenu = Nothing
        Me.cmdAnnulla.Size = New System.Drawing.Size(100, 26)
        Me.cmdAnnulla.TabIndex = 5
        Me.cmdAnnulla.Text = "&Annulla"
        '
        'cmdSpezzaLotto
        '
        Me.cmdSpezzaLotto.ImagePath = ""
        Me.cmdSpezzaLotto.ImageText = ""
        Me.cmdSpezzaLotto.Location = New System.Drawing.Point(461, 15)
        Me.cmdSpezzaLotto.Name = "cmdSpezzaLotto"
        Me.cmdSpezzaLotto.NTSContextMenu = Nothing
        Me.cmdSpezzaLotto.Size = New System.Drawing.Size(100, 26)
        Me.cmdSpezzaLotto.TabIndex = 4
        Me.cmdSpezzaLotto.Text = "Dividi lotto"
        '
        'cmdConferma
        '
        Me.cmdConferma.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdConferma.ImagePath = ""
        Me.cmdConferma.ImageText = ""
        Me.cmdConferma.Location = New System.Drawing.Point(583, 15)
        Me.cmdConferma.Name = "cmdConferma"
        Me.cmdConferma.NTSContextMenu = Nothing
        Me.cmdConferma.Size = New System.Drawing.Size(100, 26)
        Me.cmdConferma.TabIndex = 3
        Me.cmdConferma.Text = "&Conferma"
        '
        'cmdMatricole
        '
        Me.cmdMatricole.ImagePath = ""
        Me.cmdMatricole.ImageText = ""
        Me.cmdMatricole.Location = New System.Drawing.Point(346, 15)
        Me.cmdMatricole.Name = "cmdMatricole"
        Me.cmdMatricole.NTSContextMenu = Nothing
        Me.cmdMatricole.Size = New System.Drawing.Size(100, 26)
        Me.cmdMatricole.TabIndex = 2
        Me.cmdMatricole.Text = "&Matricole aperte"
        '
        'cmdLotti
        '
        Me.cmdLotti.ImagePath = ""
        Me.cmdLotti.ImageText = ""
        Me.cmdLotti.Location = New System.Drawing.Point(240, 15)
        Me.cmdLotti.Name = "cmdLotti"
        Me.cmdLotti.NTSContextMenu = Nothing
        Me.cmdLotti.Size = New System.Drawing.Size(100, 26)
        Me.cmdLotti.TabIndex = 1
        Me.cmdLotti.Text = "&Lotti aperti"
        '
        'cmdZoom
        '
        Me.cmdZoom.ImagePath = ""
        Me.cmdZoom.ImageText = ""
        Me.cmdZoom.Location = New System.Drawing.Point(134, 15)
        Me.cmdZoom.Name = "cmdZoom"
        Me.cmdZoom.NTSContextMenu = Nothing
        Me.cmdZoom.Size = New System.Drawing.Size(100, 26)
        Me.cmdZoom.TabIndex = 0
        Me.cmdZoom.Text = "&Zoom"
        '
        'grLoma
        '
        Me.grLoma.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grLoma.EmbeddedNavigator.Name = ""
        Me.grLoma.Location = New System.Drawing.Point(0, 0)
        Me.grLoma.MainView = Me.grvLoma
        Me.grLoma.Name = "grLoma"
        Me.grLoma.Size = New System.Drawing.Size(695, 315)
        Me.grLoma.TabIndex = 2
        Me.grLoma.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvLoma})
        '
        'grvLoma
        '
        Me.grvLoma.ActiveFilterEnabled = False
        Me.grvLoma.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ar_codart, Me.ar_descr, Me.ar_scomin, Me.xx_lottox, Me.ar_desint, Me.ar_inesaur, Me.ar_ripriord, Me.ar_codvar1, Me.ar_codvar2, Me.ar_sublotto, Me.ar_codvar3, Me.ar_formula, Me.ar_scomax, Me.ar_perragg, Me.ar_scosic, Me.ar_ubicaz})
        Me.grvLoma.CustomizationFormBounds = New System.Drawing.Rectangle(680, 326, 208, 170)
        Me.grvLoma.Enabled = True
        Me.grvLoma.GridControl = Me.grLoma
        Me.grvLoma.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.grvLoma.MinRowHeight = 14
        Me.grvLoma.Name = "grvLoma"
        Me.grvLoma.NTSAllowDelete = True
        Me.grvLoma.NTSAllowInsert = True
        Me.grvLoma.NTSAllowUpdate = True
        Me.grvLoma.NTSMenuContext = Nothing
        Me.grvLoma.OptionsCustomization.AllowRowSizing = True
        Me.grvLoma.OptionsFilter.AllowFilterEditor = False
        Me.grvLoma.OptionsNavigation.EnterMoveNextColumn = True
        Me.grvLoma.OptionsNavigation.UseTabKey = False
        Me.grvLoma.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.grvLoma.OptionsView.ColumnAutoWidth = False
        Me.grvLoma.OptionsView.EnableAppearanceEvenRow = True
        Me.grvLoma.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.grvLoma.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.grvLoma.OptionsView.ShowGroupPanel = False
        Me.grvLoma.RowHeight = 16
        '
        'ar_ubicaz
        '
        Me.ar_ubicaz.AppearanceCell.Options.UseBackColor = True
        Me.ar_ubicaz.AppearanceCell.Options.UseTextOptions = True
        Me.ar_ubicaz.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ar_ubicaz.Caption = "Ubicazione"
        Me.ar_ubicaz.Enabled = True
        Me.ar_ubicaz.FieldName = "ar_ubicaz"
        Me.ar_ubicaz.Name = "ar_ubicaz"
        Me.ar_ubicaz.NTSRepositoryComboBox = Nothing
        Me.ar_ubicaz.NTSRepositoryItemCheck = Nothing
        Me.ar_ubicaz.NTSRepositoryItemMemo = Nothing
        Me.ar_ubicaz.NTSRepositoryItemText = Nothing
        '
        'FRMDBLOMA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(695, 366)
        Me.Controls.Add(Me.grLoma)
        Me.Controls.Add(Me.pnButton)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.HelpContext = ""
        Me.Name = "FRMDBLOMA"
        Me.Text = "DETTAGLIO LOTTI / MATRICOLE"
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnButton, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnButton.ResumeLayout(False)
        CType(Me.grLoma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvLoma, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
