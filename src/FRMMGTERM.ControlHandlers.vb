Imports SytaVan.CLN__STD
Imports SytaVan.CLE__CLDP
Imports System.IO.Ports

Imports DevExpress.Utils
Imports System.Windows.Forms
Imports DevExpress.XtraEditors

Partial Public Class FRMMGTERM
	Inherits FRM__CHIL

	'Dichiarazione Variabili:

	''' <summary>
	''' Cancella Impostazioni.
	''' </summary>
	''' <param name="sender"></param>
	''' <param name="e"></param>
	Public Overridable Sub cmdCancella_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancella.Click
		Try

			' The selected value is lowercased before the check, so "Terminale" in any casing
			' counts as the default layout and is never deleted.
			If cbImpostaFile.SelectedValue.ToLower = "terminale" Then
				oApp.MsgBoxInfo(oApp.Tr(Me, 130438375936652917, _
				"Attenzione!" & vbCrLf & _
				"Il layout '(Predefinito)' non può essere eliminato."))
				Exit Sub

			End If

			' The confirmation defaults to No, and answering No leaves without deleting. The
			' prompt shows the combo's item text rather than its value.
			If oApp.MsgBoxInfoYesNo_DefNo(oApp.Tr(Me, 130438378110868306, _
			"Confermare l'eliminazione del layout '|" & DirectCast(cbImpostaFile, DevExpress.XtraEditors.ComboBoxEdit).SelectedItem.ToString & "|'?")) = Windows.Forms.DialogResult.No Then Exit Sub

			' If the deletion reports failure, the selection and the form are left as they were.
			If Not oCleDocu.DeleteImpostazioniFile(oCallParams.strNomProg, cbImpostaFile.SelectedValue) Then Exit Sub

			' The selection goes back to the default layout before the combo list and the form are
			' reloaded, so the deleted layout is never the current one after reloading.
			cbImpostaFile.SelectedValue = "Terminale"

			CaricaComboLayout("")
			CaricaMaschera()

		Catch ex As Exception
			GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
		End Try
	End Sub


	''' <summary>
	''' While ckMatricI is checked, ckTipoRigaI is forced on and locked. The edit fields are enabled
	''' only if opFixedI is checked. Unchecking frees ckTipoRigaI only when ckTagliaI is also
	''' unchecked. Example: with both checked, unchecking ckMatricI leaves ckTipoRigaI checked and
	''' disabled, and unchecking ckTagliaI afterwards clears and re-enables it.
	''' </summary>
	Public Overridable Sub ckMatricI_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckMatricI.CheckedChanged
		Try

			If ckMatricI.Checked Then
				edMatricI.Enabled = opFixedI.Checked
				edQtaMatrI.Enabled = opFixedI.Checked
				ckTipoRigaI.Checked = True
				ckTipoRigaI.Enabled = False
			Else
				edMatricI.Enabled = False
				edQtaMatrI.Enabled = False
				If Not ckTagliaI.Checked Then
					ckTipoRigaI.Checked = False
					ckTipoRigaI.Enabled = True
				End If
			End If

		Catch ex As Exception
			GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
		End Try
	End Sub
	''' <summary>
	''' Mirror of ckMatricI_CheckedChanged. ckTipoRigaI stays forced on while either ckTagliaI or
	''' ckMatricI is checked.
	''' </summary>
	Public Overridable Sub ckTagliaI_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckTagliaI.CheckedChanged
		Try

			If ckTagliaI.Checked Then
				edTagliaI.Enabled = opFixedI.Checked
				edQtaTagliaI.Enabled = opFixedI.Checked
				ckTipoRigaI.Checked = True
				ckTipoRigaI.Enabled = False
			Else
				edTagliaI.Enabled = False
				edQtaTagliaI.Enabled = False
				If Not ckMatricI.Checked Then
					ckTipoRigaI.Checked = False
					ckTipoRigaI.Enabled = True
				End If
			End If

		Catch ex As Exception
			GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
		End Try
	End Sub

	Public Overridable Sub ckMatricE_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckMatricE.CheckedChanged
		Try

			If ckMatricE.Checked Then
				edMatrE.Enabled = opFixedE.Checked
				edQtaMatrE.Enabled = opFixedE.Checked
				ckTipoRigaE.Checked = True
				ckTipoRigaE.Enabled = False
			Else
				edMatrE.Enabled = False
				edQtaMatrE.Enabled = False
				If Not ckTagliaE.Checked Then
					ckTipoRigaE.Checked = False
					ckTipoRigaE.Enabled = True
				End If
			End If

		Catch ex As Exception
			GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
		End Try
	End Sub
	''' <summary>
	''' Mirror of ckMatricE_CheckedChanged. ckTipoRigaE is released only when both E checkboxes are
	''' unchecked.
	''' </summary>
	Public Overridable Sub ckTagliaE_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckTagliaE.CheckedChanged
		Try

			If ckTagliaE.Checked Then
				edTagliaE.Enabled = opFixedE.Checked
				edQtaTagliaE.Enabled = opFixedE.Checked
				ckTipoRigaE.Checked = True
				ckTipoRigaE.Enabled = False
			Else
				edTagliaE.Enabled = False
				edQtaTagliaE.Enabled = False
				If Not ckMatricE.Checked Then
					ckTipoRigaE.Checked = False
					ckTipoRigaE.Enabled = True
				End If
			End If

		Catch ex As Exception
			GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
		End Try
	End Sub

	''' <summary>
	''' Runs after the field loses focus. Only text that is exactly "|" is replaced; a longer value
	''' that contains "|" is kept as typed.
	''' </summary>
	Public Overridable Sub edSepFieldI_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edSepFieldI.Validated
		Try

			If edSepFieldI.Text = "|" Then
				oApp.MsgBoxErr(oApp.Tr(Me, 129284086325858519, "Il Carattere inserito non è valido, verrà sostituito con §"))
				edSepFieldI.Text = "§"
			End If

		Catch ex As Exception
			GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
		End Try
	End Sub

	''' <summary>
	''' Same replacement rule as edSepFieldI_Validated, for the E separator.
	''' </summary>
	Public Overridable Sub edSepFieldE_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edSepFieldE.Validated
		Try
			If edSepFieldE.Text = "|" Then
				oApp.MsgBoxErr(oApp.Tr(Me, 129284086855808323, "Il Carattere inserito non è valido, verrà sostituito con §"))
				edSepFieldE.Text = "§"
			End If
		Catch ex As Exception
			GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
		End Try
	End Sub



	''' <summary>
	''' While bOnLoading is set, selection changes are ignored, so filling the combo from code does
	''' not reload the form.
	''' </summary>
	Public Overridable Sub cbImpostaFile_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbImpostaFile.SelectedIndexChanged
		Try

			If bOnLoading Then Exit Sub
			' The key is stored on the shared oCleDocu first, so it already holds the new layout
			' when CaricaMaschera runs.
			oCleDocu.strTermKey = cbImpostaFile.SelectedValue
			CaricaMaschera()

		Catch ex As Exception
			GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
		End Try
	End Sub

	''' <summary>
	''' Both checking and unchecking refresh the fields through ImpostaCampi.
	''' </summary>
	Public Overridable Sub ckExecute_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckExecute.CheckedChanged
		Try
			ImpostaCampi()
		Catch ex As Exception
			GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
		End Try
	End Sub
	Public Overridable Sub opFixed_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opFixed.CheckedChanged
		Try
			ImpostaCampi()
		Catch ex As Exception
			GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
		End Try
	End Sub
	''' <summary>
	''' ImpostaCampi runs only for the option that became checked. If these options form one group,
	''' a switch between them then refreshes once instead of twice.
	''' </summary>
	Public Overridable Sub opCodart_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opCodart.CheckedChanged
		Try
			If opCodart.Checked Then ImpostaCampi()
		Catch ex As Exception
			GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
		End Try
	End Sub
	Public Overridable Sub opBarcode_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opBarcode.CheckedChanged
		Try
			If opBarcode.Checked Then ImpostaCampi()
		Catch ex As Exception
			GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
		End Try
	End Sub
	Public Overridable Sub opCodarfo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opCodarfo.CheckedChanged
		Try
			If opCodarfo.Checked Then ImpostaCampi()
		Catch ex As Exception
			GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
		End Try
	End Sub

	''' <summary>
	''' Each of these checkbox handlers refreshes the fields on every state change, whether checked
	''' or unchecked.
	''' </summary>
	Public Overridable Sub ckDescrizione_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckDescrizione.CheckedChanged
		Try
			ImpostaCampi()
		Catch ex As Exception
			GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
		End Try
	End Sub

	Public Overridable Sub ckDesint_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckDesint.CheckedChanged
		Try
			ImpostaCampi()
		Catch ex As Exception
			GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
		End Try
	End Sub

	Public Overridable Sub ckQuant_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckQuant.CheckedChanged
		Try
			ImpostaCampi()
		Catch ex As Exception
			GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
		End Try
	End Sub

	Public Overridable Sub ckPrezzo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckPrezzo.CheckedChanged
		Try
			ImpostaCampi()
		Catch ex As Exception
			GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
		End Try
	End Sub

	Public Overridable Sub ckSconto1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckSconto1.CheckedChanged
		Try
			ImpostaCampi()
		Catch ex As Exception
			GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
		End Try
	End Sub

	Public Overridable Sub ckSconto2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckSconto2.CheckedChanged
		Try
			ImpostaCampi()
		Catch ex As Exception
			GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
		End Try
	End Sub

	Public Overridable Sub ckSconto3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckSconto3.CheckedChanged
		Try
			ImpostaCampi()
		Catch ex As Exception
			GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
		End Try
	End Sub

	Public Overridable Sub ckSconto4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckSconto4.CheckedChanged
		Try
			ImpostaCampi()
		Catch ex As Exception
			GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
		End Try
	End Sub

	Public Overridable Sub ckSconto5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckSconto5.CheckedChanged
		Try
			ImpostaCampi()
		Catch ex As Exception
			GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
		End Try
	End Sub

	Public Overridable Sub ckSconto6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckSconto6.CheckedChanged
		Try
			ImpostaCampi()
		Catch ex As Exception
			GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
		End Try
	End Sub

	Public Overridable Sub ckDatcons_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckDatcons.CheckedChanged
		Try
			ImpostaCampi()
		Catch ex As Exception
			GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
		End Try
	End Sub

End Class
