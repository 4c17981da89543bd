' Before the form acts on a selection, it checks the range filters: from/to editors for article,
' description, desint, quantity, price, the six Sc fields and delivery date. CheckSelection goes
' through these enabled editors in that fixed order and stops at the first whose text is exactly
' "0". It then shows a translated error, moves focus there and returns False. Otherwise it returns
' True. The partial class also holds two load flags and two binding sources, and overrides Dispose
' to release the designer's component container.
Imports System.ComponentModel
Imports DevExpress.XtraEditors

Partial Public Class FRMMGTERM
	Inherits SytaVan.FRM__CHIL

	Public bInLoad As Boolean = False
	Public bOnLoading As Boolean = False

	''' <summary>
	''' Each form instance creates its own BindingSource objects at construction, so they are never
	''' Nothing when other code of the form binds to them.
	''' </summary>
	Public dcImport As New System.Windows.Forms.BindingSource()
	Public dcExport As New System.Windows.Forms.BindingSource()

	'Richiesto da Progettazione Windows Form

	Public Overridable Function CheckSelection() As Boolean
		' Stays empty when edArtDa is disabled, so every later message then shows just the label,
		' a space and the shared suffix.
		Dim sVuoto As String = ""
		' The suffix is fetched once and appended to every error message below, so all checks end
		' their text the same way.
		Dim sMsgAttenzione As String = oApp.Tr(Me, 130689231964449661, " non può essere zero.")
		Try
			' Each checked option overwrites sVuoto in turn, so if more than one were checked the
			' last one tested, opCodarfo, would supply the text.
			If edArtDa.Enabled Then
				If opCodartBarcodeCodarfo.Checked Then
					sVuoto = opCodartBarcodeCodarfo.Text
				End If
				If opCodart.Checked Then
					sVuoto = opCodart.Text
				End If
				If opBarcode.Checked Then
					sVuoto = opBarcode.Text
				End If
				If opCodarfo.Checked Then
					sVuoto = opCodarfo.Text
				End If
			End If
			If edArtDa.Enabled Then
				' Only the exact text "0" is rejected; an empty box, "00" or " 0" all pass this
				' test.
				If edArtDa.Text = "0" Then
					' Example: with lbArtDa showing "Articolo da" and opCodart checked, the
					' default text is "Attenzione!", a line break, then "Articolo da", a space,
					' the option's text and " non può essere zero.".
					oApp.MsgBoxErr(oApp.Tr(Me, 130689229609229311, _
								"Attenzione!" & vbCrLf & lbArtDa.Text & " " & sVuoto & sMsgAttenzione))
					' Focus goes to the offending editor before returning, so the user lands on
					' the field to correct, and no later field is checked.
					edArtDa.Focus()
					Return False
				End If
			End If
			If edArtA.Enabled Then
				If edArtA.Text = "0" Then
					oApp.MsgBoxErr(oApp.Tr(Me, 130689233049888001, _
								"Attenzione!" & vbCrLf & lbArtA.Text & " " & sVuoto & sMsgAttenzione))
					edArtA.Focus()
					Return False
				End If
			End If

			' The same pattern repeats for every later pair, always checking the "Da" editor
			' before the "A" editor, so the lower bound is reported first.
			If edDescrDa.Enabled Then
				If edDescrDa.Text = "0" Then
					oApp.MsgBoxErr(oApp.Tr(Me, 130689233712482311, _
								"Attenzione!" & vbCrLf & lbDescrDa.Text & " " & sVuoto & sMsgAttenzione))
					edDescrDa.Focus()
					Return False
				End If
			End If
			If edDescrA.Enabled Then
				If edDescrA.Text = "0" Then
					oApp.MsgBoxErr(oApp.Tr(Me, 130689233810981866, _
								"Attenzione!" & vbCrLf & lbDescrA.Text & " " & sVuoto & sMsgAttenzione))
					edDescrA.Focus()
					Return False
				End If
			End If

			If edDesintDa.Enabled Then
				If edDesintDa.Text = "0" Then
					oApp.MsgBoxErr(oApp.Tr(Me, 130689234020402056, _
								"Attenzione!" & vbCrLf & lbDesintDa.Text & " " & sVuoto & sMsgAttenzione))
					edDesintDa.Focus()
					Return False
				End If
			End If
			If edDesintA.Enabled Then
				If edDesintA.Text = "0" Then
					oApp.MsgBoxErr(oApp.Tr(Me, 130689234301839121, _
								"Attenzione!" & vbCrLf & lbDesintA.Text & " " & sVuoto & sMsgAttenzione))
					edDesintA.Focus()
					Return False
				End If
			End If

			If edQuantDa.Enabled Then
				If edQuantDa.Text = "0" Then
					oApp.MsgBoxErr(oApp.Tr(Me, 130689234632657791, _
								"Attenzione!" & vbCrLf & lbQuantDa.Text & " " & sVuoto & sMsgAttenzione))
					edQuantDa.Focus()
					Return False
				End If
			End If
			If edQuantA.Enabled Then
				If edQuantA.Text = "0" Then
					oApp.MsgBoxErr(oApp.Tr(Me, 130689234812792746, _
								"Attenzione!" & vbCrLf & lbQuantA.Text & " " & sVuoto & sMsgAttenzione))
					edQuantA.Focus()
					Return False
				End If
			End If

			If edPreDa.Enabled Then
				If edPreDa.Text = "0" Then
					oApp.MsgBoxErr(oApp.Tr(Me, 130689235035132031, _
								"Attenzione!" & vbCrLf & lbPreDa.Text & " " & sVuoto & sMsgAttenzione))
					edPreDa.Focus()
					Return False
				End If
			End If
			If edPreA.Enabled Then
				If edPreA.Text = "0" Then
					oApp.MsgBoxErr(oApp.Tr(Me, 130689235207386631, _
								"Attenzione!" & vbCrLf & lbPreA.Text & " " & sVuoto & sMsgAttenzione))
					edPreA.Focus()
					Return False
				End If
			End If

			'SC 1
			If edSc1Da.Enabled Then
				If edSc1Da.Text = "0" Then
					oApp.MsgBoxErr(oApp.Tr(Me, 130689235509740326, _
								"Attenzione!" & vbCrLf & lbSc1Da.Text & " " & sVuoto & sMsgAttenzione))
					edSc1Da.Focus()
					Return False
				End If
			End If
			If edSc1A.Enabled Then
				If edSc1A.Text = "0" Then
					oApp.MsgBoxErr(oApp.Tr(Me, 130689235672024861, _
								"Attenzione!" & vbCrLf & lbSc1A.Text & " " & sVuoto & sMsgAttenzione))
					edSc1A.Focus()
					Return False
				End If
			End If

			'SC 2
			If edSc2Da.Enabled Then
				If edSc2Da.Text = "0" Then
					oApp.MsgBoxErr(oApp.Tr(Me, 130689235934967016, _
								"Attenzione!" & vbCrLf & lbSc2Da.Text & " " & sVuoto & sMsgAttenzione))
					edSc2Da.Focus()
					Return False
				End If
			End If
			If edSc2A.Enabled Then
				If edSc2A.Text = "0" Then
					oApp.MsgBoxErr(oApp.Tr(Me, 130689235959135391, _
								"Attenzione!" & vbCrLf & lbSc2A.Text & " " & sVuoto & sMsgAttenzione))
					edSc2A.Focus()
					Return False
				End If
			End If

			'SC 3
			If edSc3Da.Enabled Then
				If edSc3Da.Text = "0" Then
					oApp.MsgBoxErr(oApp.Tr(Me, 130689236170850356, _
								"Attenzione!" & vbCrLf & lbSc3Da.Text & " " & sVuoto & sMsgAttenzione))
					edSc3Da.Focus()
					Return False
				End If
			End If
			If edSc3A.Enabled Then
				If edSc3A.Text = "0" Then
					oApp.MsgBoxErr(oApp.Tr(Me, 130689236195790166, _
								"Attenzione!" & vbCrLf & lbSc3A.Text & " " & sVuoto & sMsgAttenzione))
					edSc3A.Focus()
					Return False
				End If
			End If

			'SC 4
			If edSc4Da.Enabled Then
				If edSc4Da.Text = "0" Then
					oApp.MsgBoxErr(oApp.Tr(Me, 130689236519704981, _
								"Attenzione!" & vbCrLf & lbSc4Da.Text & " " & sVuoto & sMsgAttenzione))
					edSc4Da.Focus()
					Return False
				End If
			End If
			If edSc4A.Enabled Then
				If edSc4A.Text = "0" Then
					oApp.MsgBoxErr(oApp.Tr(Me, 130689236542174246, _
								"Attenzione!" & vbCrLf & lbSc4A.Text & " " & sVuoto & sMsgAttenzione))
					edSc4A.Focus()
					Return False
				End If
			End If

			'SC 5
			If edSc5Da.Enabled Then
				If edSc5Da.Text = "0" Then
					oApp.MsgBoxErr(oApp.Tr(Me, 130689236570248621, _
								"Attenzione!" & vbCrLf & lbSc5Da.Text & " " & sVuoto & sMsgAttenzione))
					edSc5Da.Focus()
					Return False
				End If
			End If
			If edSc5A.Enabled Then
				If edSc5A.Text = "0" Then
					oApp.MsgBoxErr(oApp.Tr(Me, 130689236599426441, _
								"Attenzione!" & vbCrLf & lbSc5A.Text & " " & sVuoto & sMsgAttenzione))
					edSc5A.Focus()
					Return False
				End If
			End If

			'SC 6
			If edSc6Da.Enabled Then
				If edSc6Da.Text = "0" Then
					oApp.MsgBoxErr(oApp.Tr(Me, 130689236629502641, _
								"Attenzione!" & vbCrLf & lbSc6Da.Text & " " & sVuoto & sMsgAttenzione))
					edSc6Da.Focus()
					Return False
				End If
			End If
			If edSc6A.Enabled Then
				If edSc6A.Text = "0" Then
					oApp.MsgBoxErr(oApp.Tr(Me, 130689236650526686, _
								"Attenzione!" & vbCrLf & lbSc6A.Text & " " & sVuoto & sMsgAttenzione))
					edSc6A.Focus()
					Return False
				End If
			End If

			' The delivery date pair is also compared as text against "0", not as a date, so only
			' that exact string fails.
			If edDatconsDa.Enabled Then
				If edDatconsDa.Text = "0" Then
					oApp.MsgBoxErr(oApp.Tr(Me, 130689237503284606, _
								"Attenzione!" & vbCrLf & lbDatconsDa.Text & " " & sVuoto & sMsgAttenzione))
					edDatconsDa.Focus()
					Return False
				End If
			End If
			If edDatconsA.Enabled Then
				If edDatconsA.Text = "0" Then
					oApp.MsgBoxErr(oApp.Tr(Me, 130689237527609221, _
								"Attenzione!" & vbCrLf & lbDatconsA.Text & " " & sVuoto & sMsgAttenzione))
					edDatconsA.Focus()
					Return False
				End If
			End If
			' Reached only when every enabled editor passed; disabled editors are never inspected.
			Return True
		Catch ex As Exception
			' After the error is handled the function falls through to End Function without a
			' Return, so it yields the Boolean default False and the caller treats the selection
			' as invalid.
			Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
		End Try
	End Function

	'Form esegue override del metodo Dispose per pulire l'elenco dei componenti.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		' The component container is released only on explicit disposal and only if the designer
		' created one.
		If disposing AndAlso components IsNot Nothing Then
			components.Dispose()
		End If
		' The base class is always called last, on both the disposing and finalizer paths, so its
		' own cleanup runs after this form's components.
		MyBase.Dispose(disposing)
	End Sub

End Class
