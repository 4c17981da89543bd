' Event handlers for this partial form class. Each one wraps its work in a Try block and sends any
' exception to GestError along with the form, oApp.InfoError and oApp.ErrorLogFile, so a failing
' handler reports the error instead of ending the event. Three browse buttons let the user pick an
' executable and three let them pick a text file, and each writes the chosen path into its own
' label or text box. Two buttons delete the current row of grvImport or grvExport. The separator
' boxes and the checkboxes react to edits, and the checkbox handlers all hand off to ImpostaCampi.
#Region "Imports"

Imports System
Imports System.IO
Imports System.Data.OleDb
Imports System.Data.SqlClient

Imports SytaVan.CLN__STD
Imports SytaVan.CLU_STRING
Imports SytaVan.CLU_GENERIC
Imports SytaVan.CLU_STORE
Imports SytaVan.NTSCLSystem

Imports BENEFIT.CZ__CZOO
Imports BENEFIT.MG__TERM
Imports BENEFIT.FA__CONT

#End Region

Partial Public Class FRMMGTERM_F
	Inherits FRM__CHIL

#Region " Codice Generato da Gestionale.Net "

#End Region

	#Region " Funzioni per la gestione degli eventi principali "

	''' <summary>
	''' Closes the form. The only thing that can fail here is Close itself, and that failure goes to
	''' GestError like everywhere else.
	''' </summary>
	Public Overridable Sub cmdAnnulla_Click( _
		ByVal sender As System.Object, _
		ByVal e As System.EventArgs) Handles cmdAnnulla.Click

		Try
      Close()
		Catch Err As Exception
			Dim MsgErr As String = GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
		End Try

	End Sub

	Public Overridable Sub cmdCommand_Click( _
		ByVal sender As System.Object, _
		ByVal e As System.EventArgs) Handles cmdCommand.Click

		Try

			Dim FilOpe As New NTSOpenFileDialog
			FilOpe.Multiselect = False
			FilOpe.ShowHelp = False
			' The title comes from oApp.Tr, called with the form, a numeric key and the Italian
			' text shown here.
			FilOpe.Title = oApp.Tr(Me, 129247728571380702, "File da eseguire")
			FilOpe.DefaultExt = "EXE"
			FilOpe.Filter = "Applicazioni (*.exe)|*.exe|Tutti i file (*.*)|*.*"
			' Executables open in oApp.CmbDir, while the text-file pickers below open in
			' oApp.AscDir.
			FilOpe.InitialDirectory = oApp.CmbDir
			' Starting from an empty name means the check after ShowDialog leaves the label as it
			' was whenever the dialog returns no name.
			FilOpe.FileName = ""

      FilOpe.oMenu = oMenu

			' The dialog's result is not read. The only thing that decides whether the label
			' changes is whether FileName is empty.
			FilOpe.ShowDialog()

			' With Multiselect off, FileName holds a single path, for example C:\tools\run.exe,
			' and that string is copied into the label as it stands.
			If FilOpe.FileName <> "" Then
				lbCommand.Text = FilOpe.FileName
			End If

		Catch Err As Exception
			Dim MsgErr As String = GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
		End Try
	End Sub

	''' <summary>
	''' Same steps as cmdCommand_Click, but for a text file. The chosen path goes into the editable
	''' edNomeFile box rather than a label, so the user can still change it by hand.
	''' </summary>
	Public Overridable Sub cmdNomeFile_Click( _
		ByVal sender As System.Object, _
		ByVal e As System.EventArgs) Handles cmdNomeFile.Click

		Try

			Dim FilOpe As New NTSOpenFileDialog
			FilOpe.Multiselect = False
			FilOpe.ShowHelp = False
      FilOpe.Title = oApp.Tr(Me, 129247728792619332, "File da acquisire")
			FilOpe.DefaultExt = "TXT"
			FilOpe.Filter = "File di testo (*.txt)|*.txt|Tutti i file (*.*)|*.*"
			FilOpe.InitialDirectory = oApp.AscDir
			FilOpe.FileName = ""

      FilOpe.oMenu = oMenu

			FilOpe.ShowDialog()

			If FilOpe.FileName <> "" Then
				edNomeFile.Text = FilOpe.FileName
			End If

		Catch Err As Exception
			Dim MsgErr As String = GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
		End Try
	End Sub

	''' <summary>
	''' Executable picker whose result goes to lbCommandI, the counterpart of lbCommand for the
	''' grvImport side of the form.
	''' </summary>
	Public Overridable Sub cmdCommandI_Click( _
		ByVal sender As System.Object, _
		ByVal e As System.EventArgs) Handles cmdCommandI.Click

		Try

			Dim FilOpe As New NTSOpenFileDialog
			FilOpe.Multiselect = False
			FilOpe.ShowHelp = False
			FilOpe.Title = oApp.Tr(Me, 129247728615152646, "File da eseguire")
			FilOpe.DefaultExt = "EXE"
			FilOpe.Filter = "Applicazioni (*.exe)|*.exe|Tutti i file (*.*)|*.*"
			FilOpe.InitialDirectory = oApp.CmbDir
			FilOpe.FileName = ""

      FilOpe.oMenu = oMenu

			FilOpe.ShowDialog()

			If FilOpe.FileName <> "" Then
				lbCommandI.Text = FilOpe.FileName
			End If

		Catch Err As Exception
			Dim MsgErr As String = GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
		End Try
	End Sub

	''' <summary>
	''' Text-file picker for edNomeFileI, starting in oApp.AscDir.
	''' </summary>
	Public Overridable Sub cmdNomeFileI_Click( _
		ByVal sender As System.Object, _
		ByVal e As System.EventArgs) Handles cmdNomeFileI.Click

		Try

			Dim FilOpe As New NTSOpenFileDialog
			FilOpe.Multiselect = False
			FilOpe.ShowHelp = False
			FilOpe.Title = oApp.Tr(Me, 129247729439682852, "File da acquisire")
			FilOpe.DefaultExt = "TXT"
			FilOpe.Filter = "File di testo (*.txt)|*.txt|Tutti i file (*.*)|*.*"
			FilOpe.InitialDirectory = oApp.AscDir
			FilOpe.FileName = ""

      FilOpe.oMenu = oMenu

			FilOpe.ShowDialog()

			If FilOpe.FileName <> "" Then
				edNomeFileI.Text = FilOpe.FileName
			End If

		Catch Err As Exception
			Dim MsgErr As String = GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
		End Try
	End Sub

	''' <summary>
	''' Removes the grid row under the cursor in grvImport. If the grid has no current row, nothing
	''' happens.
	''' </summary>
	Public Overridable Sub cmdCancellaI_Click( _
		ByVal sender As System.Object, _
		ByVal e As System.EventArgs) Handles cmdCancellaI.Click

		Try

      ' The Nothing check covers an empty grid or no current row. The row is fetched again for the
      ' Delete call, so both calls depend on the current row staying the same in between.
      If grvImport.NTSGetCurrentDataRow() IsNot Nothing Then
        grvImport.NTSGetCurrentDataRow().Delete()
      End If

		Catch Err As Exception
			Dim MsgErr As String = GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
		End Try

	End Sub

	''' <summary>
	''' Executable picker for lbCommandE, with the same dialog settings as cmdCommand_Click.
	''' </summary>
	Public Overridable Sub cmdCommandE_Click( _
		ByVal sender As System.Object, _
		ByVal e As System.EventArgs) Handles cmdCommandE.Click

		Try

			Dim FilOpe As New NTSOpenFileDialog
			FilOpe.Multiselect = False
			FilOpe.ShowHelp = False
      FilOpe.Title = oApp.Tr(Me, 128571255124531250, "File da eseguire")
			FilOpe.DefaultExt = "EXE"
			FilOpe.Filter = "Applicazioni (*.exe)|*.exe|Tutti i file (*.*)|*.*"
			FilOpe.InitialDirectory = oApp.CmbDir
			FilOpe.FileName = ""

      FilOpe.oMenu = oMenu

			FilOpe.ShowDialog()

			If FilOpe.FileName <> "" Then
				lbCommandE.Text = FilOpe.FileName
			End If

		Catch Err As Exception
			Dim MsgErr As String = GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
		End Try
	End Sub

	''' <summary>
	''' Text-file picker for edNomeFileE.
	''' </summary>
	Public Overridable Sub cmdNomeFileE_Click( _
		ByVal sender As System.Object, _
		ByVal e As System.EventArgs) Handles cmdNomeFileE.Click

		Try

			Dim FilOpe As New NTSOpenFileDialog
			FilOpe.Multiselect = False
			FilOpe.ShowHelp = False
      FilOpe.Title = oApp.Tr(Me, 130086829084741925, "File da acquisire")
			FilOpe.DefaultExt = "TXT"
			FilOpe.Filter = "File di testo (*.txt)|*.txt|Tutti i file (*.*)|*.*"
			FilOpe.InitialDirectory = oApp.AscDir
			FilOpe.FileName = ""

      FilOpe.oMenu = oMenu

			FilOpe.ShowDialog()

			If FilOpe.FileName <> "" Then
				edNomeFileE.Text = FilOpe.FileName
			End If

		Catch Err As Exception
			Dim MsgErr As String = GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
		End Try
	End Sub

	''' <summary>
	''' Same as cmdCancellaI_Click, but for grvExport.
	''' </summary>
	Public Overridable Sub cmdCancellaE_Click( _
		ByVal sender As System.Object, _
		ByVal e As System.EventArgs) Handles cmdCancellaE.Click

		Try

      If grvExport.NTSGetCurrentDataRow() IsNot Nothing Then
        grvExport.NTSGetCurrentDataRow().Delete()
      End If

		Catch Err As Exception
			Dim MsgErr As String = GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
		End Try

	End Sub

	''' <summary>
	''' Runs after edSepFieldI has passed validation and lost focus. The text is only corrected
	''' after the fact, never rejected.
	''' </summary>
	Public Overridable Sub edSepFieldI_Validated( _
		ByVal sender As System.Object, _
		ByVal e As System.EventArgs) Handles edSepFieldI.Validated

		Try

			'Accetto tutti i caratteri tranne il pipe
			If edSepFieldI.Text = "|" Then
				' The user is told about the swap before the text changes, so the new value
				' appears after the message box closes.
				oApp.MsgBoxErr(oApp.Tr(Me, 129284086325858519, "Il Carattere inserito non è valido, verrà sostituito con §"))
				' Only an exact single "|" is caught. For example, "||" or ";|" is left unchanged,
				' while "|" becomes "§".
				edSepFieldI.Text = "§"
			End If

		Catch Err As Exception
			Dim MsgErr As String = GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
		End Try

	End Sub

	''' <summary>
	''' Same check as edSepFieldI_Validated, applied to edSepFieldE.
	''' </summary>
	Public Overridable Sub edSepFieldE_Validated( _
		ByVal sender As System.Object, _
		ByVal e As System.EventArgs) Handles edSepFieldE.Validated

		Try

			'Accetto tutti i caratteri tranne il pipe
			If edSepFieldE.Text = "|" Then
				oApp.MsgBoxErr(oApp.Tr(Me, 129284086855808323, "Il Carattere inserito non è valido, verrà sostituito con §"))
				edSepFieldE.Text = "§"
			End If

		Catch Err As Exception
			Dim MsgErr As String = GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
		End Try

	End Sub

	''' <summary>
	''' Each checkbox and option handler from here down only calls ImpostaCampi. The one routine
	''' therefore reacts to any of these toggles, and every state change it makes belongs there.
	''' </summary>
	Public Overridable Sub ckExecute_CheckedChanged( _
		ByVal sender As System.Object, _
		ByVal e As System.EventArgs) Handles ckExecute.CheckedChanged

		Try

			Call ImpostaCampi()

		Catch Err As Exception
			Dim MsgErr As String = GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
		End Try
	End Sub

	''' <summary>
	''' opFixed is an option button. Its CheckedChanged fires both when it is selected and when it
	''' is cleared, so ImpostaCampi runs in both cases.
	''' </summary>
	Public Overridable Sub opFixed_CheckedChanged( _
		ByVal sender As System.Object, _
		ByVal e As System.EventArgs) Handles opFixed.CheckedChanged

		Try

			Call ImpostaCampi()

		Catch Err As Exception
			Dim MsgErr As String = GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
		End Try
	End Sub

	''' <summary>
	''' Another toggle that hands off to ImpostaCampi.
	''' </summary>
	Public Overridable Sub ckDescrizione_CheckedChanged( _
		ByVal sender As System.Object, _
		ByVal e As System.EventArgs) Handles ckDescrizione.CheckedChanged

		Try

			Call ImpostaCampi()

		Catch Err As Exception
			Dim MsgErr As String = GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
		End Try
	End Sub

	Public Overridable Sub ckDesint_CheckedChanged( _
		ByVal sender As System.Object, _
		ByVal e As System.EventArgs) Handles ckDesint.CheckedChanged

		Try

			Call ImpostaCampi()

		Catch Err As Exception
			Dim MsgErr As String = GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
		End Try
	End Sub

	Public Overridable Sub ckQuant_CheckedChanged( _
		ByVal sender As System.Object, _
		ByVal e As System.EventArgs) Handles ckQuant.CheckedChanged

		Try

			Call ImpostaCampi()

		Catch Err As Exception
			Dim MsgErr As String = GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
		End Try
	End Sub

	Public Overridable Sub ckPrezzo_CheckedChanged( _
		ByVal sender As System.Object, _
		ByVal e As System.EventArgs) Handles ckPrezzo.CheckedChanged

		Try

			Call ImpostaCampi()

		Catch Err As Exception
			Dim MsgErr As String = GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
		End Try

	End Sub

	''' <summary>
	''' The discount checkboxes follow the same pattern. Only ckSconto1 and ckSconto2 are bound
	''' through a Handles clause.
	''' </summary>
	Public Overridable Sub ckSconto1_CheckedChanged( _
		ByVal sender As System.Object, _
		ByVal e As System.EventArgs) Handles ckSconto1.CheckedChanged

		Try

			Call ImpostaCampi()

		Catch Err As Exception
			Dim MsgErr As String = GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
		End Try

  End Sub

  Public Overridable Sub ckSconto2_CheckedChanged( _
    ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles ckSconto2.CheckedChanged

    Try

      Call ImpostaCampi()

    Catch Err As Exception
      Dim MsgErr As String = GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    End Try

  End Sub

  ''' <summary>
  ''' This sub has no Handles clause, so it runs only when attached with AddHandler or called
  ''' directly. The same is true for ckSconto4 to ckSconto6.
  ''' </summary>
  Public Overridable Sub ckSconto3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    Try

      Call ImpostaCampi()

    Catch Err As Exception
      Dim MsgErr As String = GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    End Try

  End Sub

  Public Overridable Sub ckSconto4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    Try

      Call ImpostaCampi()

    Catch Err As Exception
      Dim MsgErr As String = GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    End Try

  End Sub

  Public Overridable Sub ckSconto5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    Try

      Call ImpostaCampi()

    Catch Err As Exception
      Dim MsgErr As String = GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    End Try

  End Sub

  Public Overridable Sub ckSconto6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    Try

      Call ImpostaCampi()

    Catch Err As Exception
      Dim MsgErr As String = GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    End Try

  End Sub

  ''' <summary>
  ''' The last toggle, which calls ImpostaCampi like the others.
  ''' </summary>
  Public Overridable Sub ckDatcons_CheckedChanged( _
    ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles ckDatcons.CheckedChanged

    Try

      Call ImpostaCampi()

    Catch Err As Exception
      Dim MsgErr As String = GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    End Try

  End Sub

#End Region

End Class
