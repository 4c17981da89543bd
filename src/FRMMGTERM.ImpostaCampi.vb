' Keeps the controls of a file-layout settings form consistent with the choices that describe the
' layout, so the user can only edit boxes that apply to the current choice. ImpostaCampi
' recomputes the whole main layout at once: in fixed-length mode each field is located by a Da/A
' pair and the separator is locked, otherwise by a single Pos box and the separator is editable.
' Fields whose checkbox is cleared get their boxes set to "0" and disabled. The four
' CheckedChanged handlers apply smaller rules to the import (I) and export (E) controls, changing
' only Enabled or Visible and never resetting values.
Imports SytaVan.CLN__STD

Partial Public Class FRMMGTERM
    Inherits FRM__CHIL

#Region "Controlli"

    '*******************************************************************************
    '   Imposta Campi
    '*******************************************************************************
    Public Overridable Function ImpostaCampi() As Boolean
        ' Every rule below reads only the current Checked states, so the method can be called any
        ' number of times and always produces the same layout for the same choices.
        Try
            ' While bInLoad is set, the method changes nothing and reports success, so values
            ' being filled in during load are not overwritten by the "0" resets below.
            If bInLoad Then Return True
            'Se Eseguo Esterno
            If ckExecute.Checked Then
                ckSilent.Enabled = True
                cmdCommand.Enabled = True
            Else
                ckSilent.Enabled = False
                cmdCommand.Enabled = False
            End If
            ' The packaging barcode option applies only when opBarcode is selected; it is
            ' unchecked before being disabled, so a greyed-out box never stays checked.
            If opBarcode.Checked Then
                ckBarcodeConfez.Enabled = True
            Else
                ckBarcodeConfez.Checked = False
                ckBarcodeConfez.Enabled = False
            End If
            'Se Record a lungh Fisso, blocca Separatore
            If opFixed.Checked Then
                ' In fixed-length mode every Pos box is forced to "0" and disabled whatever its
                ' checkbox says. The article field has no checkbox, so its Da/A pair is always
                ' enabled here and its current text is kept.
                edPosArt.Text = "0"
                edPosArt.Enabled = False

                edArtDa.Enabled = True
                edArtA.Enabled = True

                ' Optional field pattern for fixed mode: if checked, the Da/A pair is enabled with
                ' its text kept; if not, the pair is zeroed and disabled. Pos is zeroed in both
                ' branches.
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

                ' Quantity, price and the six discounts also have a Div box that follows the
                ' checkbox. When it is disabled its text is left unchanged rather than set to "0".
                ' Example: ckQuant checked gives edPosQua "0" and disabled, edQuantDa, edQuantA
                ' and edDivQuant enabled; unchecked gives all three text boxes "0" and disabled,
                ' edDivQuant disabled.
                If ckQuant.Checked Then
                    edPosQua.Text = "0"
                    edPosQua.Enabled = False

                    edQuantDa.Enabled = True
                    edQuantA.Enabled = True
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

                ' The six discount groups, numbered 1 to 6, repeat the quantity pattern exactly,
                ' each driven by its own checkbox.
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

                If ckSconto3.Checked Then
                    edPosSc3.Text = "0"
                    edPosSc3.Enabled = False

                    edSc3Da.Enabled = True
                    edSc3A.Enabled = True
                    edDivSc3.Enabled = True
                Else
                    edPosSc3.Text = "0"
                    edPosSc3.Enabled = False

                    edSc3Da.Text = "0"
                    edSc3Da.Enabled = False

                    edSc3A.Text = "0"
                    edSc3A.Enabled = False

                    edDivSc3.Enabled = False
                End If

                If ckSconto4.Checked Then
                    edPosSc4.Text = "0"
                    edPosSc4.Enabled = False

                    edSc4Da.Enabled = True
                    edSc4A.Enabled = True
                    edDivSc4.Enabled = True
                Else
                    edPosSc4.Text = "0"
                    edPosSc4.Enabled = False

                    edSc4Da.Text = "0"
                    edSc4Da.Enabled = False

                    edSc4A.Text = "0"
                    edSc4A.Enabled = False

                    edDivSc4.Enabled = False
                End If

                If ckSconto5.Checked Then
                    edPosSc5.Text = "0"
                    edPosSc5.Enabled = False

                    edSc5Da.Enabled = True
                    edSc5A.Enabled = True
                    edDivSc5.Enabled = True
                Else
                    edPosSc5.Text = "0"
                    edPosSc5.Enabled = False

                    edSc5Da.Text = "0"
                    edSc5Da.Enabled = False

                    edSc5A.Text = "0"
                    edSc5A.Enabled = False

                    edDivSc5.Enabled = False
                End If

                If ckSconto6.Checked Then
                    edPosSc6.Text = "0"
                    edPosSc6.Enabled = False

                    edSc6Da.Enabled = True
                    edSc6A.Enabled = True
                    edDivSc6.Enabled = True
                Else
                    edPosSc6.Text = "0"
                    edPosSc6.Enabled = False

                    edSc6Da.Text = "0"
                    edSc6Da.Enabled = False

                    edSc6A.Text = "0"
                    edSc6A.Enabled = False

                    edDivSc6.Enabled = False
                End If

                ' The Datcons group follows the description pattern and has no Div box.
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

                ' Fixed-length records need no separator, so the box is locked with ";" as its
                ' text. That value remains if the user later switches to separated mode.
                edSepField.Text = ";"
                edSepField.Enabled = False
            Else
                ' Separated mode is the mirror image. The article Pos box is always editable, and
                ' both article offsets are zeroed and disabled. edPosArt keeps whatever text it
                ' has, which is "0" right after leaving fixed mode.
                edPosArt.Enabled = True

                edArtDa.Text = "0"
                edArtDa.Enabled = False

                edArtA.Text = "0"
                edArtA.Enabled = False

                ' Optional field pattern for separated mode: Da/A are zeroed and disabled in both
                ' branches, and only the Pos box depends on the checkbox. It is enabled with its
                ' text kept when checked, or zeroed and disabled when not.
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

                ' The Div box is enabled whenever ckQuant is checked in either mode. A checked
                ' quantity, price or discount field always has an editable Div box, whichever
                ' layout is chosen.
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

                ' The discount groups 1 to 6 follow the quantity rule in this mode too.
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

                If ckSconto3.Checked Then
                    edPosSc3.Enabled = True

                    edSc3Da.Text = "0"
                    edSc3Da.Enabled = False

                    edSc3A.Text = "0"
                    edSc3A.Enabled = False
                    edDivSc3.Enabled = True
                Else
                    edPosSc3.Text = "0"
                    edPosSc3.Enabled = False

                    edSc3Da.Text = "0"
                    edSc3Da.Enabled = False

                    edSc3A.Text = "0"
                    edSc3A.Enabled = False
                    edDivSc3.Enabled = False
                End If

                If ckSconto4.Checked Then
                    edPosSc4.Enabled = True

                    edSc4Da.Text = "0"
                    edSc4Da.Enabled = False

                    edSc4A.Text = "0"
                    edSc4A.Enabled = False
                    edDivSc4.Enabled = True
                Else
                    edPosSc4.Text = "0"
                    edPosSc4.Enabled = False

                    edSc4Da.Text = "0"
                    edSc4Da.Enabled = False

                    edSc4A.Text = "0"
                    edSc4A.Enabled = False
                    edDivSc4.Enabled = False
                End If

                If ckSconto5.Checked Then
                    edPosSc5.Enabled = True

                    edSc5Da.Text = "0"
                    edSc5Da.Enabled = False

                    edSc5A.Text = "0"
                    edSc5A.Enabled = False
                    edDivSc5.Enabled = True
                Else
                    edPosSc5.Text = "0"
                    edPosSc5.Enabled = False

                    edSc5Da.Text = "0"
                    edSc5Da.Enabled = False

                    edSc5A.Text = "0"
                    edSc5A.Enabled = False
                    edDivSc5.Enabled = False
                End If

                If ckSconto6.Checked Then
                    edPosSc6.Enabled = True

                    edSc6Da.Text = "0"
                    edSc6Da.Enabled = False

                    edSc6A.Text = "0"
                    edSc6A.Enabled = False
                    edDivSc6.Enabled = True
                Else
                    edPosSc6.Text = "0"
                    edPosSc6.Enabled = False

                    edSc6Da.Text = "0"
                    edSc6Da.Enabled = False

                    edSc6A.Text = "0"
                    edSc6A.Enabled = False
                    edDivSc6.Enabled = False
                End If

                ' Datcons in separated mode: only edPosDatcons can become editable, and its
                ' offsets always end as "0".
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

                ' The separator is re-enabled without touching its text, so it shows ";" after a
                ' switch from fixed mode or the user's last value otherwise.
                edSepField.Enabled = True
            End If

            ' True means every control was updated. The False result below means an exception
            ' interrupted the updates part-way, which can leave some groups already changed and
            ' others not.
            Return True

        Catch ex As Exception
            ' On any exception the error goes to GestError with the application's error settings.
            ' Since no Return follows, the Function ends with the Boolean default, False.
            Dim sNomeFunzione As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Function
#End Region

#Region "Modifica Parametri di Import"

    ''' <summary>
    ''' The import tab's external-execution rule: the silent option and command button are editable
    ''' only while ckExecuteI is checked. Only Enabled is changed, so a previously set silent flag
    ''' or command stays as it was. CheckedChanged also fires when code sets Checked, so this runs
    ''' during loading as well.
    ''' </summary>
    Public Overridable Sub ckExecuteI_CheckedChanged(ByVal sender As System.Object, _
                                                     ByVal e As System.EventArgs) Handles ckExecuteI.CheckedChanged
        Try
            'Se Eseguo Esterno
            ckSilentI.Enabled = ckExecuteI.Checked
            cmdCommandI.Enabled = ckExecuteI.Checked
        Catch ex As Exception
            ' Errors are reported through GestError like the main method. As a Sub, it simply
            ' returns afterwards.
            Dim sNomeFunzione As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the import layout rules whenever opFixedI changes.
    ''' </summary>
    Public Overridable Sub opFixedI_CheckedChanged(ByVal sender As System.Object, _
                                                   ByVal e As System.EventArgs) Handles opFixedI.CheckedChanged
        Try
            ' xx_luni is shown only in fixed mode. The import separator is editable only when the
            ' layout is not fixed.
            xx_luni.Visible = opFixedI.Checked
            edSepFieldI.Enabled = Not opFixedI.Checked
            ' Each of these boxes needs both fixed mode and its own checkbox. Example: opFixedI
            ' checked, ckMatricI checked and ckTagliaI cleared enable edMatricI and edQtaMatrI but
            ' disable edTagliaI and edQtaTagliaI. With opFixedI cleared, all four are disabled
            ' whatever the checkboxes say.
            edMatricI.Enabled = opFixedI.Checked And ckMatricI.Checked
            edQtaMatrI.Enabled = opFixedI.Checked And ckMatricI.Checked
            edTagliaI.Enabled = opFixedI.Checked And ckTagliaI.Checked
            edQtaTagliaI.Enabled = opFixedI.Checked And ckTagliaI.Checked
        Catch ex As Exception
            ' Failures are handed to GestError with the same application settings, and the
            ' remaining assignments in the Try are skipped.
            Dim sNomeFunzione As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

#End Region

#Region "Modifica parametri Export"

    ''' <summary>
    ''' The export counterpart of the import execution rule: ckSilentE and cmdCommandE follow
    ''' ckExecuteE.Checked, and their values are never reset.
    ''' </summary>
    Public Overridable Sub ckExecuteE_CheckedChanged(ByVal sender As System.Object, _
                                     ByVal e As System.EventArgs) Handles ckExecuteE.CheckedChanged
        Try
            'Se Eseguo Esterno
            ckSilentE.Enabled = ckExecuteE.Checked
            cmdCommandE.Enabled = ckExecuteE.Checked
        Catch ex As Exception
            ' Failures are passed to GestError; the handler then returns.
            Dim sNomeFunzione As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the export layout rules whenever opFixedE changes, the same way the import handler
    ''' does.
    ''' </summary>
    Public Overridable Sub opFixedE_CheckedChanged(ByVal sender As System.Object, _
                         ByVal e As System.EventArgs) Handles opFixedE.CheckedChanged
        Try
            ' xx_lune is visible only for fixed-length export, and the export separator box is
            ' enabled only when the layout is not fixed.
            xx_lune.Visible = opFixedE.Checked
            edSepFieldE.Enabled = Not opFixedE.Checked
            ' The edMatrE and edQtaMatrE pair requires both fixed mode and ckMatricE, and the size
            ' pair requires both fixed mode and ckTagliaE. Boolean And evaluates both operands,
            ' which is harmless here because they are plain Checked reads.
            edMatrE.Enabled = opFixedE.Checked And ckMatricE.Checked
            edQtaMatrE.Enabled = opFixedE.Checked And ckMatricE.Checked
            edTagliaE.Enabled = opFixedE.Checked And ckTagliaE.Checked
            edQtaTagliaE.Enabled = opFixedE.Checked And ckTagliaE.Checked
        Catch ex As Exception
            ' Any exception is reported through GestError, and the remaining assignments are
            ' skipped.
            Dim sNomeFunzione As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

#End Region

End Class
