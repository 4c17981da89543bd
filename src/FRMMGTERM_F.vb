' Declares, for one part of a partial child form, the controls and shared fields the rest of the
' form works with: a file name box with a browse button, a choice between delimited and fixed
' layout with separator boxes, several option check boxes, and two binding sources created with
' the form. Disposal releases the designer component container before handing off to the base
' form.
Option Strict Off
Option Explicit On
Imports System.Windows.Forms
Imports System.ComponentModel
Imports SytaVan.CLN__STD
Imports SytaVan.CLN__GLOB
Partial Public Class FRMMGTERM_F
	Inherits NTSForms.FRM__CHIL

	<System.Diagnostics.DebuggerNonUserCode()> _
	Public Sub New()
		MyBase.New()
	End Sub

#Region "Codice generato da Progettazione Windows Form"
	'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		' Only an explicit Dispose call, with disposing True, releases the component container; a
		' finalizer call skips managed objects.
		If disposing Then
			' The container stays Nothing when no designer component was ever added to it, so it
			' is checked first.
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		' The base class always runs, even when components is Nothing.
		MyBase.Dispose(disposing)
	End Sub
	'Richiesto da Progettazione Windows Form
	Private components As System.ComponentModel.IContainer
	Public WithEvents cbCampi As NTSForms.NTSComboBox
	Public oCallParams As CLE__CLDP
	Public oCleDocu As CLEMGDOCU
	''' <summary>
	''' Starts False; nothing here sets it.
	''' </summary>
	Public bInLoad As Boolean = False
	''' <summary>
	''' Both binding sources exist from construction, so they are never Nothing when other code
	''' binds to them.
	''' </summary>
	Public dcImport As New BindingSource
	Public dcExport As New BindingSource
	Public WithEvents cmdAnnulla As NTSForms.NTSButton
	Public WithEvents ckExecute As NTSForms.NTSCheckBox
	Public WithEvents lbCommand As NTSForms.NTSLabel
	Public WithEvents cmdCommand As NTSForms.NTSButton
	Public WithEvents pnMain As NTSForms.NTSPanel
	Public WithEvents frmTipofile As NTSForms.NTSGroupBox
	Public WithEvents lbDecSep As NTSForms.NTSLabel
	Public WithEvents edSepField As NTSForms.NTSTextBoxStr
	Public WithEvents opDelim As NTSForms.NTSRadioButton
	Public WithEvents opFixed As NTSForms.NTSRadioButton
	Public WithEvents lbNomeFile As NTSForms.NTSLabel
	Public WithEvents edNomeFile As NTSForms.NTSTextBoxStr
	Public WithEvents cmdNomeFile As NTSForms.NTSButton
	Public WithEvents edDecSep As NTSForms.NTSTextBoxStr
	Public WithEvents frmCampi As NTSForms.NTSGroupBox
	Public WithEvents ckShowLog As NTSForms.NTSCheckBox
	Public WithEvents ckIgnore1rk As NTSForms.NTSCheckBox
	Public WithEvents ckDelFile As NTSForms.NTSCheckBox
	Public WithEvents ckSilent As NTSForms.NTSCheckBox
	Public WithEvents lbPosQua As NTSForms.NTSLabel
	Public WithEvents lbPosDescr As NTSForms.NTSLabel
#End Region
End Class
