Imports System.Data.SqlClient
Imports System.IO
Imports System.ComponentModel

Imports Microsoft.VisualBasic
Imports SytaVan.CLN__STD
Imports SytaVan.CLnumber
Imports SytaVan.CLDataOra
Imports System.Collections.Generic
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports SytaVan.CLVarie
Imports DevExpress.XtraLayout
Imports SytaVan.CLN__STR
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors

Partial Public Class FRMMGTERM
    Inherits FRM__CHIL

#Region " Windows Form Designer generated code "


    Public Overridable Sub InitializeComponent()
        Me.cmdAnnulla = New SytaVan.NTSButton
        Me.cmdOk = New SytaVan.NTSButton
        Me.ckExecute = New SytaVan.NTSCheckBox
        Me.lbCommand = New SytaVan.NTSLabel
        Me.cmdCommand = New SytaVan.NTSButton
        Me.pnMain = New SytaVan.NTSPanel
        Me.tcImport = New SytaVan.NTSTabControl
        Me.tpTerminale = New SytaVan.NTSTabPage
        Me.NtsPanel1 = New SytaVan.NTSPanel
        Me.cmdCancella = New SytaVan.NTSButton
        Me.cmdAggiungi = New SytaVan.NTSButton
        Me.cbImpostaFile = New SytaVan.NTSComboBox
        Me.lbImpostaFile = New SytaVan.NTSLabel
        Me.frmTipofile = New SytaVan.NTSGroupBox
        Me.edDecSep = New SytaVan.NTSTextBoxStr
        Me.lbDecSep = New SytaVan.NTSLabel
        Me.edSepField = New SytaVan.NTSTextBoxStr
        Me.opDelim = New SytaVan.NTSRadioButton
        Me.opFixed = New SytaVan.NTSRadioButton
        Me.frmCampi = New SytaVan.NTSGroupBox
        Me.opCodartBarcodeCodarfo = New SytaVan.NTSRadioButton
        Me.lbSeparatoriDate = New SytaVan.NTSLabel
        Me.lbDatconsA = New SytaVan.NTSLabel
        Me.lbDatconsDa = New SytaVan.NTSLabel
        Me.edDatconsA = New SytaVan.NTSTextBoxNum
        Me.edDatconsDa = New SytaVan.NTSTextBoxNum
        Me.lbPosDatcons = New SytaVan.NTSLabel
        Me.edPosDatcons = New SytaVan.NTSTextBoxNum
        Me.ckDatcons = New SytaVan.NTSCheckBox
        Me.lbDodici = New SytaVan.NTSLabel
        Me.lbDesintA = New SytaVan.NTSLabel
        Me.lbDesintDa = New SytaVan.NTSLabel
        Me.edDesintA = New SytaVan.NTSTextBoxNum
        Me.edDesintDa = New SytaVan.NTSTextBoxNum
        Me.lbPosDesint = New SytaVan.NTSLabel
        Me.edPosDesint = New SytaVan.NTSTextBoxNum
        Me.ckDesint = New SytaVan.NTSCheckBox
        Me.lbTre = New SytaVan.NTSLabel
        Me.lbDivSc6 = New SytaVan.NTSLabel
        Me.edDivSc6 = New SytaVan.NTSTextBoxNum
        Me.lbSc6A = New SytaVan.NTSLabel
        Me.lbSc6Da = New SytaVan.NTSLabel
        Me.edSc6A = New SytaVan.NTSTextBoxNum
        Me.edSc6Da = New SytaVan.NTSTextBoxNum
        Me.lbPosSc6 = New SytaVan.NTSLabel
        Me.edPosSc6 = New SytaVan.NTSTextBoxNum
        Me.ckSconto6 = New SytaVan.NTSCheckBox
        Me.lbUndici = New SytaVan.NTSLabel
        Me.lbDivSc5 = New SytaVan.NTSLabel
        Me.edDivSc5 = New SytaVan.NTSTextBoxNum
        Me.lbSc5A = New SytaVan.NTSLabel
        Me.lbSc5Da = New SytaVan.NTSLabel
        Me.edSc5A = New SytaVan.NTSTextBoxNum
        Me.edSc5Da = New SytaVan.NTSTextBoxNum
        Me.lbPosSc5 = New SytaVan.NTSLabel
        Me.edPosSc5 = New SytaVan.NTSTextBoxNum
        Me.ckSconto5 = New SytaVan.NTSCheckBox
        Me.lbDieci = New SytaVan.NTSLabel
        Me.lbDivSc4 = New SytaVan.NTSLabel
        Me.edDivSc4 = New SytaVan.NTSTextBoxNum
        Me.lbSc4A = New SytaVan.NTSLabel
        Me.lbSc4Da = New SytaVan.NTSLabel
        Me.edSc4A = New SytaVan.NTSTextBoxNum
        Me.edSc4Da = New SytaVan.NTSTextBoxNum
        Me.lbPosSc4 = New SytaVan.NTSLabel
        Me.edPosSc4 = New SytaVan.NTSTextBoxNum
        Me.ckSconto4 = New SytaVan.NTSCheckBox
        Me.lbNove = New SytaVan.NTSLabel
        Me.lbDivSc3 = New SytaVan.NTSLabel
        Me.edDivSc3 = New SytaVan.NTSTextBoxNum
        Me.lbSc3A = New SytaVan.NTSLabel
        Me.lbSc3Da = New SytaVan.NTSLabel
        Me.edSc3A = New SytaVan.NTSTextBoxNum
        Me.edSc3Da = New SytaVan.NTSTextBoxNum
        Me.lbPosSc3 = New SytaVan.NTSLabel
        Me.edPosSc3 = New SytaVan.NTSTextBoxNum
        Me.ckSconto3 = New SytaVan.NTSCheckBox
        Me.lbOtto = New SytaVan.NTSLabel
        Me.lbDivSc2 = New SytaVan.NTSLabel
        Me.edDivSc2 = New SytaVan.NTSTextBoxNum
        Me.lbSc2A = New SytaVan.NTSLabel
        Me.lbSc2Da = New SytaVan.NTSLabel
        Me.edSc2A = New SytaVan.NTSTextBoxNum
        Me.edSc2Da = New SytaVan.NTSTextBoxNum
        Me.lbPosSc2 = New SytaVan.NTSLabel
        Me.edPosSc2 = New SytaVan.NTSTextBoxNum
        Me.ckSconto2 = New SytaVan.NTSCheckBox
        Me.lbSette = New SytaVan.NTSLabel
        Me.lbDivSc1 = New SytaVan.NTSLabel
        Me.edDivSc1 = New SytaVan.NTSTextBoxNum
        Me.lbSc1A = New SytaVan.NTSLabel
        Me.lbSc1Da = New SytaVan.NTSLabel
        Me.edSc1A = New SytaVan.NTSTextBoxNum
        Me.edSc1Da = New SytaVan.NTSTextBoxNum
        Me.lbPosSc1 = New SytaVan.NTSLabel
        Me.edPosSc1 = New SytaVan.NTSTextBoxNum
        Me.ckSconto1 = New SytaVan.NTSCheckBox
        Me.lbSei = New SytaVan.NTSLabel
        Me.lbDivPrezzo = New SytaVan.NTSLabel
        Me.lbDivQuant = New SytaVan.NTSLabel
        Me.edDivPrezzo = New SytaVan.NTSTextBoxNum
        Me.edDivQuant = New SytaVan.NTSTextBoxNum
        Me.lbPreA = New SytaVan.NTSLabel
        Me.lbPreDa = New SytaVan.NTSLabel
        Me.edPreA = New SytaVan.NTSTextBoxNum
        Me.edPreDa = New SytaVan.NTSTextBoxNum
        Me.lbQuantA = New SytaVan.NTSLabel
        Me.lbQuantDa = New SytaVan.NTSLabel
        Me.edQuantA = New SytaVan.NTSTextBoxNum
        Me.edQuantDa = New SytaVan.NTSTextBoxNum
        Me.lbDescrA = New SytaVan.NTSLabel
        Me.lbDescrDa = New SytaVan.NTSLabel
        Me.edDescrA = New SytaVan.NTSTextBoxNum
        Me.edDescrDa = New SytaVan.NTSTextBoxNum
        Me.lbArtA = New SytaVan.NTSLabel
        Me.lbArtDa = New SytaVan.NTSLabel
        Me.edArtA = New SytaVan.NTSTextBoxNum
        Me.edArtDa = New SytaVan.NTSTextBoxNum
        Me.lbPosPre = New SytaVan.NTSLabel
        Me.lbPosQua = New SytaVan.NTSLabel
        Me.lbPosDescr = New SytaVan.NTSLabel
        Me.lbPosArt = New SytaVan.NTSLabel
        Me.edPosArt = New SytaVan.NTSTextBoxNum
        Me.edPosPre = New SytaVan.NTSTextBoxNum
        Me.edPosQua = New SytaVan.NTSTextBoxNum
        Me.edPosDescr = New SytaVan.NTSTextBoxNum
        Me.ckBarcodeConfez = New SytaVan.NTSCheckBox
        Me.ckPrezzo = New SytaVan.NTSCheckBox
        Me.ckQuant = New SytaVan.NTSCheckBox
        Me.ckDescrizione = New SytaVan.NTSCheckBox
        Me.lbCinque = New SytaVan.NTSLabel
        Me.lbQuattro = New SytaVan.NTSLabel
        Me.lbDue = New SytaVan.NTSLabel
        Me.lbUno = New SytaVan.NTSLabel
        Me.opCodarfo = New SytaVan.NTSRadioButton
        Me.opBarcode = New SytaVan.NTSRadioButton
        Me.opCodart = New SytaVan.NTSRadioButton
        Me.lbNomeFile = New SytaVan.NTSLabel
        Me.ckSilent = New SytaVan.NTSCheckBox
        Me.ckShowLog = New SytaVan.NTSCheckBox
        Me.edNomeFile = New SytaVan.NTSTextBoxStr
        Me.ckDelFile = New SytaVan.NTSCheckBox
        Me.ckIgnore1rk = New SytaVan.NTSCheckBox
        Me.cmdNomeFile = New SytaVan.NTSButton
        Me.tpExport = New SytaVan.NTSTabPage
        Me.pnExport = New SytaVan.NTSPanel
        Me.ckTipoRigaE = New SytaVan.NTSCheckBox
        Me.edQtaTagliaE = New SytaVan.NTSTextBoxNum
        Me.edQtaMatrE = New SytaVan.NTSTextBoxNum
        Me.edTagliaE = New SytaVan.NTSTextBoxNum
        Me.edMatrE = New SytaVan.NTSTextBoxNum
        Me.lbQtaTagliaE = New SytaVan.NTSLabel
        Me.lbTagliaE = New SytaVan.NTSLabel
        Me.ckTagliaE = New SytaVan.NTSCheckBox
        Me.lbQtaMatE = New SytaVan.NTSLabel
        Me.lbMatrE = New SytaVan.NTSLabel
        Me.ckMatricE = New SytaVan.NTSCheckBox
        Me.cmdCancellaE = New SytaVan.NTSButton
        Me.ckExecuteE = New SytaVan.NTSCheckBox
        Me.grExport = New SytaVan.NTSGrid
        Me.grvExport = New SytaVan.NTSGridView
        Me.xx_nomee = New SytaVan.NTSGridColumn
        Me.xx_pose = New SytaVan.NTSGridColumn
        Me.xx_lune = New SytaVan.NTSGridColumn
        Me.xx_dive = New SytaVan.NTSGridColumn
        Me.frmTipofileE = New SytaVan.NTSGroupBox
        Me.edSepFieldE = New SytaVan.NTSTextBoxStr
        Me.opDelimE = New SytaVan.NTSRadioButton
        Me.opFixedE = New SytaVan.NTSRadioButton
        Me.lbNomeFileE = New SytaVan.NTSLabel
        Me.lbCommandE = New SytaVan.NTSLabel
        Me.ckSilentE = New SytaVan.NTSCheckBox
        Me.ckRimuoviVbcrlf = New SytaVan.NTSCheckBox
        Me.ckShowLogE = New SytaVan.NTSCheckBox
        Me.edNomeFileE = New SytaVan.NTSTextBoxStr
        Me.cmdCommandE = New SytaVan.NTSButton
        Me.cmdNomeFileE = New SytaVan.NTSButton
        Me.ckGenTracciatoE = New SytaVan.NTSCheckBox
        Me.tpImport = New SytaVan.NTSTabPage
        Me.NtsPanel2 = New SytaVan.NTSPanel
        Me.ckTipoRigaI = New SytaVan.NTSCheckBox
        Me.edQtaTagliaI = New SytaVan.NTSTextBoxNum
        Me.edQtaMatrI = New SytaVan.NTSTextBoxNum
        Me.edTagliaI = New SytaVan.NTSTextBoxNum
        Me.edMatricI = New SytaVan.NTSTextBoxNum
        Me.lbQtaTagliaI = New SytaVan.NTSLabel
        Me.lbTagliaI = New SytaVan.NTSLabel
        Me.ckTagliaI = New SytaVan.NTSCheckBox
        Me.lbQtaMatrI = New SytaVan.NTSLabel
        Me.lbMatricI = New SytaVan.NTSLabel
        Me.ckMatricI = New SytaVan.NTSCheckBox
        Me.cmdCancellaI = New SytaVan.NTSButton
        Me.ckExecuteI = New SytaVan.NTSCheckBox
        Me.grImport = New SytaVan.NTSGrid
        Me.grvImport = New SytaVan.NTSGridView
        Me.xx_nomei = New SytaVan.NTSGridColumn
        Me.xx_posi = New SytaVan.NTSGridColumn
        Me.xx_luni = New SytaVan.NTSGridColumn
        Me.xx_divi = New SytaVan.NTSGridColumn
        Me.frmTipofileI = New SytaVan.NTSGroupBox
        Me.edDecSepI = New SytaVan.NTSTextBoxStr
        Me.lbDecSepI = New SytaVan.NTSLabel
        Me.edSepFieldI = New SytaVan.NTSTextBoxStr
        Me.opDelimI = New SytaVan.NTSRadioButton
        Me.opFixedI = New SytaVan.NTSRadioButton
        Me.ckProvvI = New SytaVan.NTSCheckBox
        Me.lbNomeFileI = New SytaVan.NTSLabel
        Me.ckScontiI = New SytaVan.NTSCheckBox
        Me.ckSilentI = New SytaVan.NTSCheckBox
        Me.ckPrezziI = New SytaVan.NTSCheckBox
        Me.edNomeFileI = New SytaVan.NTSTextBoxStr
        Me.ckDelFileI = New SytaVan.NTSCheckBox
        Me.lbCommandI = New SytaVan.NTSLabel
        Me.cmdNomeFileI = New SytaVan.NTSButton
        Me.ckShowLogI = New SytaVan.NTSCheckBox
        Me.ckIgnore1rkI = New SytaVan.NTSCheckBox
        Me.cmdCommandI = New SytaVan.NTSButton
        Me.lbNota = New SytaVan.NTSLabel
        Me.lbAvviso = New SytaVan.NTSLabel
        Me.cmdAggiorna = New SytaVan.NTSButton
        CType(Me.ckExecute.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnMain.SuspendLayout()
        CType(Me.tcImport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tcImport.SuspendLayout()
        Me.tpTerminale.SuspendLayout()
        CType(Me.NtsPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NtsPanel1.SuspendLayout()
        CType(Me.cbImpostaFile.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.frmTipofile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frmTipofile.SuspendLayout()
        CType(Me.edDecSep.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSepField.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opDelim.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opFixed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.frmCampi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frmCampi.SuspendLayout()
        CType(Me.opCodartBarcodeCodarfo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDatconsA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDatconsDa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPosDatcons.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckDatcons.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDesintA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDesintDa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPosDesint.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckDesint.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDivSc6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSc6A.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSc6Da.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPosSc6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckSconto6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDivSc5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSc5A.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSc5Da.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPosSc5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckSconto5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDivSc4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSc4A.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSc4Da.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPosSc4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckSconto4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDivSc3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSc3A.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSc3Da.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPosSc3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckSconto3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDivSc2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSc2A.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSc2Da.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPosSc2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckSconto2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDivSc1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSc1A.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSc1Da.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPosSc1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckSconto1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDivPrezzo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDivQuant.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPreA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPreDa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edQuantA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edQuantDa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDescrA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDescrDa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edArtA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edArtDa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPosArt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPosPre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPosQua.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPosDescr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckBarcodeConfez.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckPrezzo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckQuant.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckDescrizione.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opCodarfo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opBarcode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opCodart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckSilent.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckShowLog.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edNomeFile.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckDelFile.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckIgnore1rk.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpExport.SuspendLayout()
        CType(Me.pnExport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnExport.SuspendLayout()
        CType(Me.ckTipoRigaE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edQtaTagliaE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edQtaMatrE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTagliaE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edMatrE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckTagliaE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckMatricE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckExecuteE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grExport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvExport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.frmTipofileE, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frmTipofileE.SuspendLayout()
        CType(Me.edSepFieldE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opDelimE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opFixedE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckSilentE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckRimuoviVbcrlf.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckShowLogE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edNomeFileE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckGenTracciatoE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpImport.SuspendLayout()
        CType(Me.NtsPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NtsPanel2.SuspendLayout()
        CType(Me.ckTipoRigaI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edQtaTagliaI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edQtaMatrI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTagliaI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edMatricI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckTagliaI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckMatricI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckExecuteI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grImport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvImport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.frmTipofileI, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frmTipofileI.SuspendLayout()
        CType(Me.edDecSepI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSepFieldI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opDelimI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opFixedI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckProvvI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckScontiI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckSilentI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckPrezziI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edNomeFileI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckDelFileI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckShowLogI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckIgnore1rkI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.frmAuto.Appearance.BackColor = System.Drawing.Color.Black
        Me.frmAuto.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.frmAuto.Appearance.Options.UseBackColor = True
        Me.frmAuto.Appearance.Options.UseImage = True
        '
        'cmdAnnulla
        '
        Me.cmdAnnulla.ImageText = ""
        Me.cmdAnnulla.Location = New System.Drawing.Point(523, 41)
        Me.cmdAnnulla.Name = "cmdAnnulla"
        Me.cmdAnnulla.NTSContextMenu = Nothing
        Me.cmdAnnulla.Size = New System.Drawing.Size(105, 24)
        Me.cmdAnnulla.TabIndex = 1
        Me.cmdAnnulla.Text = "&Annulla"
        '
        'cmdOk
        '
        Me.cmdOk.ImageText = ""
        Me.cmdOk.Location = New System.Drawing.Point(523, 12)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.NTSContextMenu = Nothing
        Me.cmdOk.Size = New System.Drawing.Size(105, 24)
        Me.cmdOk.TabIndex = 2
        Me.cmdOk.Text = "&Conferma"
        '
        'ckExecute
        '
        Me.ckExecute.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckExecute.Location = New System.Drawing.Point(3, 33)
        Me.ckExecute.Name = "ckExecute"
        Me.ckExecute.NTSCheckValue = "S"
        Me.ckExecute.NTSUnCheckValue = "N"
        Me.ckExecute.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckExecute.Properties.Appearance.Options.UseBackColor = True
        Me.ckExecute.Properties.AutoHeight = False
        Me.ckExecute.Properties.Caption = "Esegui il comando"
        Me.ckExecute.Size = New System.Drawing.Size(112, 19)
        Me.ckExecute.TabIndex = 3
        '
        'lbCommand
        '
        Me.lbCommand.BackColor = System.Drawing.Color.Transparent
        Me.lbCommand.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbCommand.Location = New System.Drawing.Point(116, 32)
        Me.lbCommand.Name = "lbCommand"
        Me.lbCommand.NTSDbField = ""
        Me.lbCommand.Size = New System.Drawing.Size(358, 20)
        Me.lbCommand.TabIndex = 4
        Me.lbCommand.Tooltip = ""
        Me.lbCommand.UseMnemonic = False
        '
        'cmdCommand
        '
        Me.cmdCommand.ImageText = ""
        Me.cmdCommand.Location = New System.Drawing.Point(480, 33)
        Me.cmdCommand.Name = "cmdCommand"
        Me.cmdCommand.NTSContextMenu = Nothing
        Me.cmdCommand.Size = New System.Drawing.Size(25, 20)
        Me.cmdCommand.TabIndex = 5
        Me.cmdCommand.Text = "..."
        '
        'pnMain
        '
        Me.pnMain.AllowDrop = True
        Me.pnMain.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnMain.Appearance.Options.UseBackColor = True
        Me.pnMain.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnMain.Controls.Add(Me.tcImport)
        Me.pnMain.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnMain.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnMain.Location = New System.Drawing.Point(0, 0)
        Me.pnMain.Name = "pnMain"
        Me.pnMain.NTSActiveTrasparency = True
        Me.pnMain.Size = New System.Drawing.Size(517, 571)
        Me.pnMain.TabIndex = 6
        Me.pnMain.Text = "NtsPanel1"
        '
        'tcImport
        '
        Me.tcImport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcImport.Location = New System.Drawing.Point(0, 0)
        Me.tcImport.Name = "tcImport"
        Me.tcImport.SelectedTabPage = Me.tpTerminale
        Me.tcImport.Size = New System.Drawing.Size(517, 571)
        Me.tcImport.TabIndex = 15
        Me.tcImport.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tpTerminale, Me.tpExport, Me.tpImport})
        '
        'tpTerminale
        '
        Me.tpTerminale.AllowDrop = True
        Me.tpTerminale.Controls.Add(Me.NtsPanel1)
        Me.tpTerminale.Enable = True
        Me.tpTerminale.Name = "tpTerminale"
        Me.tpTerminale.Size = New System.Drawing.Size(508, 541)
        Me.tpTerminale.Text = "File terminale"
        '
        'NtsPanel1
        '
        Me.NtsPanel1.AllowDrop = True
        Me.NtsPanel1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.NtsPanel1.Appearance.Options.UseBackColor = True
        Me.NtsPanel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.NtsPanel1.Controls.Add(Me.cmdAggiorna)
        Me.NtsPanel1.Controls.Add(Me.cmdCancella)
        Me.NtsPanel1.Controls.Add(Me.cmdAggiungi)
        Me.NtsPanel1.Controls.Add(Me.cbImpostaFile)
        Me.NtsPanel1.Controls.Add(Me.lbImpostaFile)
        Me.NtsPanel1.Controls.Add(Me.ckExecute)
        Me.NtsPanel1.Controls.Add(Me.frmTipofile)
        Me.NtsPanel1.Controls.Add(Me.frmCampi)
        Me.NtsPanel1.Controls.Add(Me.lbNomeFile)
        Me.NtsPanel1.Controls.Add(Me.lbCommand)
        Me.NtsPanel1.Controls.Add(Me.ckSilent)
        Me.NtsPanel1.Controls.Add(Me.ckShowLog)
        Me.NtsPanel1.Controls.Add(Me.edNomeFile)
        Me.NtsPanel1.Controls.Add(Me.cmdCommand)
        Me.NtsPanel1.Controls.Add(Me.ckDelFile)
        Me.NtsPanel1.Controls.Add(Me.ckIgnore1rk)
        Me.NtsPanel1.Controls.Add(Me.cmdNomeFile)
        Me.NtsPanel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.NtsPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NtsPanel1.Location = New System.Drawing.Point(0, 0)
        Me.NtsPanel1.Name = "NtsPanel1"
        Me.NtsPanel1.NTSActiveTrasparency = True
        Me.NtsPanel1.Size = New System.Drawing.Size(508, 541)
        Me.NtsPanel1.TabIndex = 15
        Me.NtsPanel1.Text = "NtsPanel1"
        '
        'cmdCancella
        '
        Me.cmdCancella.ImageText = ""
        Me.cmdCancella.Location = New System.Drawing.Point(433, 9)
        Me.cmdCancella.Name = "cmdCancella"
        Me.cmdCancella.NTSContextMenu = Nothing
        Me.cmdCancella.Size = New System.Drawing.Size(70, 23)
        Me.cmdCancella.TabIndex = 519
        Me.cmdCancella.Text = "Elimina"
        '
        'cmdAggiungi
        '
        Me.cmdAggiungi.ImageText = ""
        Me.cmdAggiungi.Location = New System.Drawing.Point(291, 9)
        Me.cmdAggiungi.Name = "cmdAggiungi"
        Me.cmdAggiungi.NTSContextMenu = Nothing
        Me.cmdAggiungi.Size = New System.Drawing.Size(70, 23)
        Me.cmdAggiungi.TabIndex = 518
        Me.cmdAggiungi.Text = "Aggiungi"
        '
        'cbImpostaFile
        '
        Me.cbImpostaFile.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbImpostaFile.DataSource = Nothing
        Me.cbImpostaFile.DisplayMember = ""
        Me.cbImpostaFile.Location = New System.Drawing.Point(116, 10)
        Me.cbImpostaFile.Name = "cbImpostaFile"
        Me.cbImpostaFile.NTSDbField = ""
        Me.cbImpostaFile.Properties.AutoHeight = False
        Me.cbImpostaFile.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbImpostaFile.Properties.DropDownRows = 30
        Me.cbImpostaFile.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbImpostaFile.SelectedValue = ""
        Me.cbImpostaFile.Size = New System.Drawing.Size(173, 20)
        Me.cbImpostaFile.TabIndex = 517
        Me.cbImpostaFile.ValueMember = ""
        '
        'lbImpostaFile
        '
        Me.lbImpostaFile.AutoSize = True
        Me.lbImpostaFile.BackColor = System.Drawing.Color.Transparent
        Me.lbImpostaFile.Location = New System.Drawing.Point(5, 13)
        Me.lbImpostaFile.Name = "lbImpostaFile"
        Me.lbImpostaFile.NTSDbField = ""
        Me.lbImpostaFile.Size = New System.Drawing.Size(90, 13)
        Me.lbImpostaFile.TabIndex = 516
        Me.lbImpostaFile.Text = "Impostazione File"
        Me.lbImpostaFile.Tooltip = ""
        Me.lbImpostaFile.UseMnemonic = False
        '
        'frmTipofile
        '
        Me.frmTipofile.AllowDrop = True
        Me.frmTipofile.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.frmTipofile.Appearance.Options.UseBackColor = True
        Me.frmTipofile.Controls.Add(Me.edDecSep)
        Me.frmTipofile.Controls.Add(Me.lbDecSep)
        Me.frmTipofile.Controls.Add(Me.edSepField)
        Me.frmTipofile.Controls.Add(Me.opDelim)
        Me.frmTipofile.Controls.Add(Me.opFixed)
        Me.frmTipofile.Cursor = System.Windows.Forms.Cursors.Default
        Me.frmTipofile.Location = New System.Drawing.Point(3, 81)
        Me.frmTipofile.Name = "frmTipofile"
        Me.frmTipofile.Size = New System.Drawing.Size(186, 87)
        Me.frmTipofile.TabIndex = 9
        Me.frmTipofile.Text = "Tipo file"
        '
        'edDecSep
        '
        Me.edDecSep.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDecSep.EditValue = ","
        Me.edDecSep.Location = New System.Drawing.Point(147, 61)
        Me.edDecSep.Name = "edDecSep"
        Me.edDecSep.NTSDbField = ""
        Me.edDecSep.NTSForzaVisZoom = False
        Me.edDecSep.NTSOldValue = ","
        Me.edDecSep.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDecSep.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDecSep.Properties.AutoHeight = False
        Me.edDecSep.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edDecSep.Properties.MaxLength = 65536
        Me.edDecSep.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDecSep.Size = New System.Drawing.Size(24, 20)
        Me.edDecSep.TabIndex = 10
        '
        'lbDecSep
        '
        Me.lbDecSep.AutoSize = True
        Me.lbDecSep.BackColor = System.Drawing.Color.Transparent
        Me.lbDecSep.Location = New System.Drawing.Point(2, 64)
        Me.lbDecSep.Name = "lbDecSep"
        Me.lbDecSep.NTSDbField = ""
        Me.lbDecSep.Size = New System.Drawing.Size(105, 13)
        Me.lbDecSep.TabIndex = 9
        Me.lbDecSep.Text = "Separatore decimale"
        Me.lbDecSep.Tooltip = ""
        Me.lbDecSep.UseMnemonic = False
        '
        'edSepField
        '
        Me.edSepField.Cursor = System.Windows.Forms.Cursors.Default
        Me.edSepField.EditValue = ";"
        Me.edSepField.Enabled = False
        Me.edSepField.Location = New System.Drawing.Point(147, 39)
        Me.edSepField.Name = "edSepField"
        Me.edSepField.NTSDbField = ""
        Me.edSepField.NTSForzaVisZoom = False
        Me.edSepField.NTSOldValue = ";"
        Me.edSepField.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edSepField.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edSepField.Properties.AutoHeight = False
        Me.edSepField.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edSepField.Properties.MaxLength = 65536
        Me.edSepField.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edSepField.Size = New System.Drawing.Size(24, 20)
        Me.edSepField.TabIndex = 2
        '
        'opDelim
        '
        Me.opDelim.Cursor = System.Windows.Forms.Cursors.Default
        Me.opDelim.Location = New System.Drawing.Point(5, 40)
        Me.opDelim.Name = "opDelim"
        Me.opDelim.NTSCheckValue = "S"
        Me.opDelim.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opDelim.Properties.Appearance.Options.UseBackColor = True
        Me.opDelim.Properties.AutoHeight = False
        Me.opDelim.Properties.Caption = "Separatore di campo"
        Me.opDelim.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.opDelim.Size = New System.Drawing.Size(124, 19)
        Me.opDelim.TabIndex = 1
        '
        'opFixed
        '
        Me.opFixed.Cursor = System.Windows.Forms.Cursors.Default
        Me.opFixed.EditValue = True
        Me.opFixed.Location = New System.Drawing.Point(5, 20)
        Me.opFixed.Name = "opFixed"
        Me.opFixed.NTSCheckValue = "S"
        Me.opFixed.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opFixed.Properties.Appearance.Options.UseBackColor = True
        Me.opFixed.Properties.AutoHeight = False
        Me.opFixed.Properties.Caption = "Posizioni fisse"
        Me.opFixed.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.opFixed.Size = New System.Drawing.Size(99, 19)
        Me.opFixed.TabIndex = 0
        '
        'frmCampi
        '
        Me.frmCampi.AllowDrop = True
        Me.frmCampi.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.frmCampi.Appearance.Options.UseBackColor = True
        Me.frmCampi.Controls.Add(Me.opCodartBarcodeCodarfo)
        Me.frmCampi.Controls.Add(Me.lbSeparatoriDate)
        Me.frmCampi.Controls.Add(Me.lbDatconsA)
        Me.frmCampi.Controls.Add(Me.lbDatconsDa)
        Me.frmCampi.Controls.Add(Me.edDatconsA)
        Me.frmCampi.Controls.Add(Me.edDatconsDa)
        Me.frmCampi.Controls.Add(Me.lbPosDatcons)
        Me.frmCampi.Controls.Add(Me.edPosDatcons)
        Me.frmCampi.Controls.Add(Me.ckDatcons)
        Me.frmCampi.Controls.Add(Me.lbDodici)
        Me.frmCampi.Controls.Add(Me.lbDesintA)
        Me.frmCampi.Controls.Add(Me.lbDesintDa)
        Me.frmCampi.Controls.Add(Me.edDesintA)
        Me.frmCampi.Controls.Add(Me.edDesintDa)
        Me.frmCampi.Controls.Add(Me.lbPosDesint)
        Me.frmCampi.Controls.Add(Me.edPosDesint)
        Me.frmCampi.Controls.Add(Me.ckDesint)
        Me.frmCampi.Controls.Add(Me.lbTre)
        Me.frmCampi.Controls.Add(Me.lbDivSc6)
        Me.frmCampi.Controls.Add(Me.edDivSc6)
        Me.frmCampi.Controls.Add(Me.lbSc6A)
        Me.frmCampi.Controls.Add(Me.lbSc6Da)
        Me.frmCampi.Controls.Add(Me.edSc6A)
        Me.frmCampi.Controls.Add(Me.edSc6Da)
        Me.frmCampi.Controls.Add(Me.lbPosSc6)
        Me.frmCampi.Controls.Add(Me.edPosSc6)
        Me.frmCampi.Controls.Add(Me.ckSconto6)
        Me.frmCampi.Controls.Add(Me.lbUndici)
        Me.frmCampi.Controls.Add(Me.lbDivSc5)
        Me.frmCampi.Controls.Add(Me.edDivSc5)
        Me.frmCampi.Controls.Add(Me.lbSc5A)
        Me.frmCampi.Controls.Add(Me.lbSc5Da)
        Me.frmCampi.Controls.Add(Me.edSc5A)
        Me.frmCampi.Controls.Add(Me.edSc5Da)
        Me.frmCampi.Controls.Add(Me.lbPosSc5)
        Me.frmCampi.Controls.Add(Me.edPosSc5)
        Me.frmCampi.Controls.Add(Me.ckSconto5)
        Me.frmCampi.Controls.Add(Me.lbDieci)
        Me.frmCampi.Controls.Add(Me.lbDivSc4)
        Me.frmCampi.Controls.Add(Me.edDivSc4)
        Me.frmCampi.Controls.Add(Me.lbSc4A)
        Me.frmCampi.Controls.Add(Me.lbSc4Da)
        Me.frmCampi.Controls.Add(Me.edSc4A)
        Me.frmCampi.Controls.Add(Me.edSc4Da)
        Me.frmCampi.Controls.Add(Me.lbPosSc4)
        Me.frmCampi.Controls.Add(Me.edPosSc4)
        Me.frmCampi.Controls.Add(Me.ckSconto4)
        Me.frmCampi.Controls.Add(Me.lbNove)
        Me.frmCampi.Controls.Add(Me.lbDivSc3)
        Me.frmCampi.Controls.Add(Me.edDivSc3)
        Me.frmCampi.Controls.Add(Me.lbSc3A)
        Me.frmCampi.Controls.Add(Me.lbSc3Da)
        Me.frmCampi.Controls.Add(Me.edSc3A)
        Me.frmCampi.Controls.Add(Me.edSc3Da)
        Me.frmCampi.Controls.Add(Me.lbPosSc3)
        Me.frmCampi.Controls.Add(Me.edPosSc3)
        Me.frmCampi.Controls.Add(Me.ckSconto3)
        Me.frmCampi.Controls.Add(Me.lbOtto)
        Me.frmCampi.Controls.Add(Me.lbDivSc2)
        Me.frmCampi.Controls.Add(Me.edDivSc2)
        Me.frmCampi.Controls.Add(Me.lbSc2A)
        Me.frmCampi.Controls.Add(Me.lbSc2Da)
        Me.frmCampi.Controls.Add(Me.edSc2A)
        Me.frmCampi.Controls.Add(Me.edSc2Da)
        Me.frmCampi.Controls.Add(Me.lbPosSc2)
        Me.frmCampi.Controls.Add(Me.edPosSc2)
        Me.frmCampi.Controls.Add(Me.ckSconto2)
        Me.frmCampi.Controls.Add(Me.lbSette)
        Me.frmCampi.Controls.Add(Me.lbDivSc1)
        Me.frmCampi.Controls.Add(Me.edDivSc1)
        Me.frmCampi.Controls.Add(Me.lbSc1A)
        Me.frmCampi.Controls.Add(Me.lbSc1Da)
        Me.frmCampi.Controls.Add(Me.edSc1A)
        Me.frmCampi.Controls.Add(Me.edSc1Da)
        Me.frmCampi.Controls.Add(Me.lbPosSc1)
        Me.frmCampi.Controls.Add(Me.edPosSc1)
        Me.frmCampi.Controls.Add(Me.ckSconto1)
        Me.frmCampi.Controls.Add(Me.lbSei)
        Me.frmCampi.Controls.Add(Me.lbDivPrezzo)
        Me.frmCampi.Controls.Add(Me.lbDivQuant)
        Me.frmCampi.Controls.Add(Me.edDivPrezzo)
        Me.frmCampi.Controls.Add(Me.edDivQuant)
        Me.frmCampi.Controls.Add(Me.lbPreA)
        Me.frmCampi.Controls.Add(Me.lbPreDa)
        Me.frmCampi.Controls.Add(Me.edPreA)
        Me.frmCampi.Controls.Add(Me.edPreDa)
        Me.frmCampi.Controls.Add(Me.lbQuantA)
        Me.frmCampi.Controls.Add(Me.lbQuantDa)
        Me.frmCampi.Controls.Add(Me.edQuantA)
        Me.frmCampi.Controls.Add(Me.edQuantDa)
        Me.frmCampi.Controls.Add(Me.lbDescrA)
        Me.frmCampi.Controls.Add(Me.lbDescrDa)
        Me.frmCampi.Controls.Add(Me.edDescrA)
        Me.frmCampi.Controls.Add(Me.edDescrDa)
        Me.frmCampi.Controls.Add(Me.lbArtA)
        Me.frmCampi.Controls.Add(Me.lbArtDa)
        Me.frmCampi.Controls.Add(Me.edArtA)
        Me.frmCampi.Controls.Add(Me.edArtDa)
        Me.frmCampi.Controls.Add(Me.lbPosPre)
        Me.frmCampi.Controls.Add(Me.lbPosQua)
        Me.frmCampi.Controls.Add(Me.lbPosDescr)
        Me.frmCampi.Controls.Add(Me.lbPosArt)
        Me.frmCampi.Controls.Add(Me.edPosArt)
        Me.frmCampi.Controls.Add(Me.edPosPre)
        Me.frmCampi.Controls.Add(Me.edPosQua)
        Me.frmCampi.Controls.Add(Me.edPosDescr)
        Me.frmCampi.Controls.Add(Me.ckBarcodeConfez)
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
    End Sub

#End Region

End Class
