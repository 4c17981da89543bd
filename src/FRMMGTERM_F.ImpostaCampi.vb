' Keeps the layout-definition form's edit controls consistent with the chosen options.
' ImpostaCampi enables, disables and zeroes the start/end range fields or the position fields for
' each optional item, depending on whether opFixed is checked, and is re-run when cbCampi changes
' to B, C or D. Separate handlers do the same enable/visibility toggling for the import (I) and
' export (E) controls. The grid handlers give a newly named import or export row the next free
' position and block saving a row whose name is already configured. Every handler sends exceptions
' to CLN__STD.GestError instead of letting them propagate.
Imports SytaVan.CLN__STD

Partial Public Class FRMMGTERM_F
    Inherits SytaVan.FRM__CHIL

#Region " Codice generato da Progettazione Maschere Windows "

#End Region

    Public Overridable Function ImpostaCampi() As Boolean
        Try
            ' While bInLoad is set the method returns True at once and leaves every control
            ' untouched, so values loaded into the form are not reset.
            If bInLoad Then Return True
            ' ckSilent and cmdCommand are editable only while ckExecute is checked.
            If ckExecute.Checked Then
                ckSilent.Enabled = True
                cmdCommand.Enabled = True
            Else
                ckSilent.Enabled = False
                cmdCommand.Enabled = False
            End If
            'codice barre confezzione 
            If cbCampi.SelectedValue.ToString = "C" Then
                ckBarcodeConfez.Enabled = True
            Else
                ckBarcodeConfez.Checked = False
                ckBarcodeConfez.Enabled = False
            End If

            ' Fixed mode: each item is located by its Da/A range, so every position field is
            ' forced to "0" and disabled, and the range fields of the checked items are enabled.
            If opFixed.Checked Then
                edPosArt.Text = "0"
                ' edArtDa and edArtA have no checkbox and are enabled in every fixed-mode pass.
                edPosArt.Enabled = False
                edArtDa.Enabled = True
                edArtA.Enabled = True
                If ckDescrizione.Checked Then
                    edPosDescr.Text = "0"
                    edPosDescr.Enabled = False
                    edDescrDa.Enabled = True
                    edDescrA.Enabled = True
                Else
                    edPosDescr.Text = "0"
                    edPosDescr.Enabled = False
                    edDescrDa.Text = "0"
                    edDescrDa.Enabled = False
                    edDescrA.Text = "0"
                    edDescrA.Enabled = False
                End If
                If ckDesint.Checked Then
                    edPosDesint.Text = "0"
                    edPosDesint.Enabled = False
                    edDesintDa.Enabled = True
                    edDesintA.Enabled = True
                Else
                    edPosDesint.Text = "0"
                    edPosDesint.Enabled = False
                    edDesintDa.Text = "0"
                    edDesintDa.Enabled = False
                    edDesintA.Text = "0"
                    edDesintA.Enabled = False
                End If
                If ckQuant.Checked Then
                    edPosQua.Text = "0"
                    edPosQua.Enabled = False
                    edQuantDa.Enabled = True
                    edQuantA.Enabled = True
                    ' edDivQuant, and likewise edDivPrezzo, edDivSc1 and edDivSc2, follow only
                    ' their item's checkbox. They are enabled in both modes when it is checked,
                    ' and their text is never reset when they are disabled. Example: ckQuant
                    ' checked in fixed mode gives edPosQua "0" disabled and edQuantDa, edQuantA
                    ' and edDivQuant enabled.
                    edDivQuant.Enabled = True
                Else
                    edPosQua.Text = "0"
                    edPosQua.Enabled = False
                    edQuantDa.Text = "0"
                    edQuantDa.Enabled = False
                    edQuantA.Text = "0"
                    edQuantA.Enabled = False
                    edDivQuant.Enabled = False
                End If
                If ckPrezzo.Checked Then
                    edPosPre.Text = "0"
                    edPosPre.Enabled = False
                    edPreDa.Enabled = True
                    edPreA.Enabled = True
                    edDivPrezzo.Enabled = True
                Else
                    edPosPre.Text = "0"
                    edPosPre.Enabled = False
                    edPreDa.Text = "0"
                    edPreDa.Enabled = False
                    edPreA.Text = "0"
                    edPreA.Enabled = False
                    edDivPrezzo.Enabled = False
                End If
                If ckSconto1.Checked Then
                    edPosSc1.Text = "0"
                    edPosSc1.Enabled = False
                    edSc1Da.Enabled = True
                    edSc1A.Enabled = True
                    edDivSc1.Enabled = True
                Else
                    edPosSc1.Text = "0"
                    edPosSc1.Enabled = False
                    edSc1Da.Text = "0"
                    edSc1Da.Enabled = False
                    edSc1A.Text = "0"
                    edSc1A.Enabled = False
                    edDivSc1.Enabled = False
                End If
                If ckSconto2.Checked Then
                    edPosSc2.Text = "0"
                    edPosSc2.Enabled = False
                    edSc2Da.Enabled = True
                    edSc2A.Enabled = True
                    edDivSc2.Enabled = True
                Else
                    edPosSc2.Text = "0"
                    edPosSc2.Enabled = False
                    edSc2Da.Text = "0"
                    edSc2Da.Enabled = False
                    edSc2A.Text = "0"
                    edSc2A.Enabled = False
                    edDivSc2.Enabled = False
                End If
                If ckDatcons.Checked Then
                    edPosDatcons.Text = "0"
                    edPosDatcons.Enabled = False
                    edDatconsDa.Enabled = True
                    edDatconsA.Enabled = True
                Else
                    edPosDatcons.Text = "0"
                    edPosDatcons.Enabled = False
                    edDatconsDa.Text = "0"
                    edDatconsDa.Enabled = False
                    edDatconsA.Text = "0"
                    edDatconsA.Enabled = False
                End If

                ' In fixed mode the separator is overwritten with ";" and locked.
                edSepField.Text = ";"
                edSepField.Enabled = False
            Else
                ' Delimited mode: the article position is always editable, and its range fields
                ' are zeroed and disabled.
                edPosArt.Enabled = True
                edArtDa.Text = "0"
                edArtDa.Enabled = False
                edArtA.Text = "0"
                edArtA.Enabled = False
                ' Each checked item here gets an editable position field with zeroed, disabled
                ' range fields, which mirrors the fixed-mode branch.
                If ckDescrizione.Checked Then
                    edPosDescr.Enabled = True
                    edDescrDa.Text = "0"
                    edDescrDa.Enabled = False
                    edDescrA.Text = "0"
                    edDescrA.Enabled = False
                Else
                    edPosDescr.Text = "0"
                    edPosDescr.Enabled = False
                    edDescrDa.Text = "0"
                    edDescrDa.Enabled = False
                    edDescrA.Text = "0"
                    edDescrA.Enabled = False
                End If
                If ckDesint.Checked Then
                    edPosDesint.Enabled = True
                    edDesintDa.Text = "0"
                    edDesintDa.Enabled = False
                    edDesintA.Text = "0"
                    edDesintA.Enabled = False
                Else
                    edPosDesint.Text = "0"
                    edPosDesint.Enabled = False
                    edDesintDa.Text = "0"
                    edDesintDa.Enabled = False
                    edDesintA.Text = "0"
                    edDesintA.Enabled = False
                End If
                If ckQuant.Checked Then
                    edPosQua.Enabled = True
                    edQuantDa.Text = "0"
                    edQuantDa.Enabled = False
                    edQuantA.Text = "0"
                    edQuantA.Enabled = False
                    edDivQuant.Enabled = True
                Else
                    edPosQua.Text = "0"
                    edPosQua.Enabled = False
                    edQuantDa.Text = "0"
                    edQuantDa.Enabled = False
                    edQuantA.Text = "0"
                    edQuantA.Enabled = False
                    edDivQuant.Enabled = False
                End If
                If ckPrezzo.Checked Then
                    edPosPre.Enabled = True
                    edPreDa.Text = "0"
                    edPreDa.Enabled = False
                    edPreA.Text = "0"
                    edPreA.Enabled = False
                    edDivPrezzo.Enabled = True
                Else
                    edPosPre.Text = "0"
                    edPosPre.Enabled = False
                    edPreDa.Text = "0"
                    edPreDa.Enabled = False
                    edPreA.Text = "0"
                    edPreA.Enabled = False
                    edDivPrezzo.Enabled = False
                End If
                If ckSconto1.Checked Then
                    edPosSc1.Enabled = True
                    edSc1Da.Text = "0"
                    edSc1Da.Enabled = False
                    edSc1A.Text = "0"
                    edSc1A.Enabled = False
                    edDivSc1.Enabled = True
                Else
                    edPosSc1.Text = "0"
                    edPosSc1.Enabled = False
                    edSc1Da.Text = "0"
                    edSc1Da.Enabled = False
                    edSc1A.Text = "0"
                    edSc1A.Enabled = False
                    edDivSc1.Enabled = False
                End If
                If ckSconto2.Checked Then
                    edPosSc2.Enabled = True
                    edSc2Da.Text = "0"
                    edSc2Da.Enabled = False
                    edSc2A.Text = "0"
                    edSc2A.Enabled = False
                    edDivSc2.Enabled = True
                Else
                    edPosSc2.Text = "0"
                    edPosSc2.Enabled = False
                    edSc2Da.Text = "0"
                    edSc2Da.Enabled = False
                    edSc2A.Text = "0"
                    edSc2A.Enabled = False
                    edDivSc2.Enabled = False
                End If
                If ckDatcons.Checked Then
                    edPosDatcons.Enabled = True
                    edDatconsDa.Text = "0"
                    edDatconsDa.Enabled = False
                    edDatconsA.Text = "0"
                    edDatconsA.Enabled = False
                Else
                    edPosDatcons.Text = "0"
                    edPosDatcons.Enabled = False
                    edDatconsDa.Text = "0"
                    edDatconsDa.Enabled = False
                    edDatconsA.Text = "0"
                    edDatconsA.Enabled = False
                End If

                ' The separator is only re-enabled; its text is kept, so after a fixed-mode pass
                ' it still reads ";" until the user changes it.
                edSepField.Enabled = True
            End If

            ' True is returned only on the normal path.
            Return True
        Catch Err As Exception
            ' After GestError the function reaches End Function without a Return, so callers
            ' receive the default False.
            Dim strErr As String = CLN__STD.GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Function

    ''' <summary>
    ''' Import-side counterpart of the ckExecute rule. Unlike ImpostaCampi it has no bInLoad guard,
    ''' so it also runs when the checkbox is set during loading.
    ''' </summary>
    Public Overridable Sub ckExecuteI_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckExecuteI.CheckedChanged
        Try
            ckSilentI.Enabled = ckExecuteI.Checked
            cmdCommandI.Enabled = ckExecuteI.Checked
        Catch Err As Exception
            Dim strErr As String = CLN__STD.GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' xx_luni is shown only for a fixed import layout, and edSepFieldI is editable only when the
    ''' layout is not fixed.
    ''' </summary>
    Public Overridable Sub opFixedI_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opFixedI.CheckedChanged
        Try
            Me.xx_luni.Visible = Me.opFixedI.Checked
            edSepFieldI.Enabled = Not opFixedI.Checked
        Catch Err As Exception
            Dim strErr As String = CLN__STD.GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Export-side version of the execute rule: ckSilentE and cmdCommandE follow ckExecuteE.
    ''' </summary>
    Public Overridable Sub ckExecuteE_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckExecuteE.CheckedChanged
        Try
            ckSilentE.Enabled = ckExecuteE.Checked
            cmdCommandE.Enabled = ckExecuteE.Checked
        Catch Err As Exception
            Dim strErr As String = CLN__STD.GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' For export, xx_lune is visible only in fixed layout, and edSepFieldE is editable only when
    ''' the layout is not fixed.
    ''' </summary>
    Public Overridable Sub opFixedE_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opFixedE.CheckedChanged
        Try
            Me.xx_lune.Visible = Me.opFixedE.Checked
            edSepFieldE.Enabled = Not opFixedE.Checked
        Catch Err As Exception
            Dim strErr As String = CLN__STD.GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub grvExport_NTSCellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grvExport.NTSCellValueChanged
        Dim row() As DataRow
        Try
            ' Only an edit to the name column can trigger numbering, and only when the row's
            ' position reads "0". A position the user has already set is left alone.
            If e.Column.Name = "xx_nomee" Then
                If NTSCStr(grvExport.NTSGetCurrentDataRow.Item("xx_pose")) = "0" Then
                    ' The row holding the largest xx_pose in dttExport is looked up and its value
                    ' plus one is assigned. Example: positions 1, 2 and 5 give the edited row 6.
                    ' If no row matches, the position starts at 1.
                    row = oCleDocu.dttExport.Select("xx_pose = MAX(xx_pose)")
                    If row.Length <> 0 Then
                        grvExport.NTSGetCurrentDataRow.Item("xx_pose") = NTSCInt(row(0).Item("xx_pose")) + 1
                    Else
                        grvExport.NTSGetCurrentDataRow.Item("xx_pose") = 1
                    End If
                End If
            End If
        Catch Err As Exception
            Dim strErr As String = CLN__STD.GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub grvExport_NTSBeforeRowUpdate(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowAllowEventArgs) Handles grvExport.NTSBeforeRowUpdate
        Try
            ' With no current row there is nothing to compare.
            If grvExport.NTSGetCurrentDataRow Is Nothing Then Exit Sub
            ' Rows in dttExport with the same xx_nomee are counted. The threshold is above one, so
            ' a single match, such as the edited row itself, passes.
            If oCleDocu.dttExport.Select("xx_nomee = '" & NTSCStr(grvExport.NTSGetCurrentDataRow.Item("xx_nomee")) & "'").Length > 1 Then
                ' The message text comes from oApp.Tr with the given key and Italian fallback.
                ' Setting e.Allow to False keeps the row from being committed, so the user must
                ' change the name.
                oApp.MsgBoxErr(oApp.Tr(Me, 129247856679599804, "La colonna selezionata è già stata configurata"))
                e.Allow = False
            End If
        Catch Err As Exception
            Dim strErr As String = CLN__STD.GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub grvImport_NTSCellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grvImport.NTSCellValueChanged
        Dim row() As DataRow
        Try
            ' Import-grid twin of the export numbering, working on xx_nomei and xx_posi in
            ' dttImport.
            If e.Column.Name = "xx_nomei" Then
                If NTSCStr(grvImport.NTSGetCurrentDataRow.Item("xx_posi")) = "0" Then
                    row = oCleDocu.dttImport.Select("xx_posi = MAX(xx_posi)")
                    If row.Length <> 0 Then
                        ' Example: if the highest xx_posi is 3, a newly named row with position
                        ' "0" gets 4.
                        grvImport.NTSGetCurrentDataRow.Item("xx_posi") = NTSCInt(row(0).Item("xx_posi")) + 1
                    Else
                        grvImport.NTSGetCurrentDataRow.Item("xx_posi") = 1
                    End If
                End If
            End If
        Catch Err As Exception
            Dim strErr As String = CLN__STD.GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub grvImport_NTSBeforeRowUpdate(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowAllowEventArgs) Handles grvImport.NTSBeforeRowUpdate
        Try
            ' With no current row the duplicate check is skipped.
            If grvImport.NTSGetCurrentDataRow Is Nothing Then Exit Sub
            ' Unlike the export check, rows whose name is exactly three spaces are excluded, so
            ' several rows with that name can coexist. Any other repeated name is rejected.
            If oCleDocu.dttImport.Select("xx_nomei = '" & NTSCStr(grvImport.NTSGetCurrentDataRow.Item("xx_nomei")) & "' AND xx_nomei <> '   '").Length > 1 Then
                oApp.MsgBoxErr(oApp.Tr(Me, 129247859549186149, "La colonna selezionata è già stata configurata"))
                ' The row stays uncommitted until its name is unique.
                e.Allow = False
            End If
        Catch Err As Exception
            Dim strErr As String = CLN__STD.GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub cbCampi_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbCampi.SelectedIndexChanged
        Try
            ' Only B, C and D re-run ImpostaCampi; any other value leaves the controls as they
            ' are, including ckBarcodeConfez, which only ImpostaCampi updates.
            Select Case cbCampi.SelectedValue.ToString
                Case "B", "C", "D"
                    ImpostaCampi()
            End Select
        Catch Err As Exception
            Dim strErr As String = CLN__STD.GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
End Class
