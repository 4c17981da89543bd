Partial Class FRMMGTERM_F
    Inherits SytaVan.FRM__CHIL

    Public WithEvents ckShowLogI As NTSCheckBox
    Public WithEvents cmdCommandI As NTSButton
    Public WithEvents ckIgnore1rkI As NTSCheckBox
    Public WithEvents cmdNomeFileI As NTSButton
    Public WithEvents ckDelFileI As NTSCheckBox
    Public WithEvents edNomeFileI As NTSTextBoxStr
    Public WithEvents ckSilentI As NTSCheckBox
    Public WithEvents lbNomeFileI As NTSLabel
    Public WithEvents frmTipofileI As NTSGroupBox
    Public WithEvents edDecSepI As NTSTextBoxStr
    Public WithEvents lbDecSepI As NTSLabel
    Public WithEvents edSepFieldI As NTSTextBoxStr
    Public WithEvents opDelimI As NTSRadioButton
    Public WithEvents opFixedI As NTSRadioButton
    Public WithEvents ckExecuteE As NTSCheckBox
    Public WithEvents lbCommandE As NTSLabel
    Public WithEvents ckShowLogE As NTSCheckBox
    Public WithEvents cmdCommandE As NTSButton
    Public WithEvents ckGenTracciatoE As NTSCheckBox
    Public WithEvents cmdNomeFileE As NTSButton
    Public WithEvents edNomeFileE As NTSTextBoxStr
    Public WithEvents ckSilentE As NTSCheckBox
    Public WithEvents lbNomeFileE As NTSLabel
    Public WithEvents frmTipofileE As NTSGroupBox
    Public WithEvents edSepFieldE As NTSTextBoxStr
    Public WithEvents opDelimE As NTSRadioButton
    Public WithEvents opFixedE As NTSRadioButton
    Public WithEvents ckProvvI As NTSCheckBox
    Public WithEvents ckScontiI As NTSCheckBox
    Public WithEvents ckPrezziI As NTSCheckBox
    Public WithEvents grExport As NTSGrid
    Public WithEvents grvExport As NTSGridView
    Public WithEvents grImport As NTSGrid
    Public WithEvents grvImport As NTSGridView
    Public WithEvents xx_nomei As NTSGridColumn
    Public WithEvents xx_luni As NTSGridColumn
    Public WithEvents xx_posi As NTSGridColumn
    Public WithEvents xx_divi As NTSGridColumn
    Public WithEvents xx_nomee As NTSGridColumn
    Public WithEvents xx_lune As NTSGridColumn
    Public WithEvents xx_pose As NTSGridColumn
    Public WithEvents xx_dive As NTSGridColumn
    Public WithEvents pnExport As NTSPanel
    Public WithEvents NtsPanel1 As NTSPanel
    Public WithEvents NtsPanel2 As NTSPanel
    Public WithEvents cmdCancellaI As NTSButton
    Public WithEvents cmdCancellaE As NTSButton
    Public WithEvents lbAvviso As NTSLabel
    Public WithEvents ckTipoRigaE As NTSCheckBox
    Public WithEvents ckTipoRigaI As NTSCheckBox
    Public WithEvents ckRimuoviVbcrlf As NTSCheckBox
    Public WithEvents cmdOk As NTSButton

End Class
