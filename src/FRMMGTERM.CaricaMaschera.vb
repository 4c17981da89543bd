' Fills a settings form for data exchange with a terminal from the values held by oCleDocu, and
' keeps the import and export column grids consistent while the user edits them. CaricaMaschera
' first reads the stored settings through TerminaleLeggiCheck. It then copies each flag, position,
' start, stop and divisor into the controls while bInLoad is raised, binds dttImport and dttExport
' to their grids, and finally calls ImpostaCampi. The grid handlers number a row when its name is
' first set, and refuse to commit a row whose name appears more than once. CaricaComboLayout
' builds the list of saved file layouts for cbImpostaFile. Each method passes exceptions to
' GestError instead of letting them propagate.
Imports SytaVan.CLN__STD
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.BandedGrid

Partial Public Class FRMMGTERM
  Inherits FRM__CHIL

#Region " Export"

  ''' <summary>
  ''' When the export name cell changes on a row whose position is still 0, the row gets the highest
  ''' position found in dttExport plus one. For example, existing positions 1, 2 and 4 give the new
  ''' row 5, so gaps are never filled. If the select returns no row, the position becomes 1.
  ''' </summary>
  Public Overridable Sub grvExport_NTSCellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grvExport.NTSCellValueChanged
    Try

      If e.Column.Name = "xx_nomee" Then
        ' The test is on the text form, so only a position of exactly 0 triggers numbering. A row
        ' that already has a number keeps it when its name is changed.
        If CLN__STD.NTSCStr(grvExport.NTSGetCurrentDataRow("xx_pose")) = "0" Then
          Dim Rows() As DataRow = oCleDocu.dttExport.Select("xx_pose = MAX(xx_pose)")
          If Rows.Length <> 0 Then
            grvExport.NTSGetCurrentDataRow("xx_pose") = CLN__STD.NTSCInt(Rows(0)("xx_pose")) + 1
          Else
            grvExport.NTSGetCurrentDataRow("xx_pose") = 1
          End If
        End If
      End If
    Catch ex As Exception
      Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    End Try
  End Sub

  ''' <summary>
  ''' Runs before a grid row is committed and counts the rows in dttExport that carry the same
  ''' xx_nomee.
  ''' </summary>
  Public Overridable Sub grvExport_NTSBeforeRowUpdate(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowAllowEventArgs) Handles grvExport.NTSBeforeRowUpdate
    Try

      If grvExport.NTSGetCurrentDataRow Is Nothing Then Exit Sub

      ' The match is an exact string comparison on the current row's name inside a quoted filter
      ' expression.
      Dim iRow As Integer = oCleDocu.dttExport.Select("xx_nomee = '" & CLN__STD.NTSCStr(grvExport.NTSGetCurrentDataRow("xx_nomee")) & "'").Length
      ' A count of one passes, such as the row's own entry. Two or more means the name is
      ' configured twice, so the update is refused and the user must change the name before
      ' leaving the row.
      If iRow > 1 Then
        oApp.MsgBoxErr(oApp.Tr(Me, 129247856679599804, "La colonna selezionata è già stata configurata"))
        e.Allow = False
      End If
    Catch ex As Exception
      Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    End Try
  End Sub

#End Region

#Region " Import"

  ''' <summary>
  ''' Same numbering rule as the export grid, applied to xx_posi in dttImport: a row still at 0 gets
  ''' the current maximum plus one, or 1 when the select finds nothing.
  ''' </summary>
  Public Overridable Sub grvImport_NTSCellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grvImport.NTSCellValueChanged
    Try

      If e.Column.Name = "xx_nomei" Then
        If CLN__STD.NTSCStr(grvImport.NTSGetCurrentDataRow("xx_posi")) = "0" Then
          Dim Rows() As DataRow = oCleDocu.dttImport.Select("xx_posi = MAX(xx_posi)")
          If Rows.Length <> 0 Then
            grvImport.NTSGetCurrentDataRow("xx_posi") = CLN__STD.NTSCInt(Rows(0)("xx_posi")) + 1
          Else
            grvImport.NTSGetCurrentDataRow("xx_posi") = 1
          End If
        End If
      End If
    Catch ex As Exception
      Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    End Try
  End Sub

  ''' <summary>
  ''' Duplicate check for import names before the row is committed, with the same more-than-one
  ''' threshold as the export grid.
  ''' </summary>
  Public Overridable Sub grvImport_NTSBeforeRowUpdate(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowAllowEventArgs) Handles grvImport.NTSBeforeRowUpdate
    Try

      If grvImport.NTSGetCurrentDataRow Is Nothing Then Exit Sub

      ' Unlike the export check, rows whose name is exactly three spaces are left out of the
      ' count. Any number of such rows can therefore coexist without raising the duplicate error.
      Dim iRow As Integer = oCleDocu.dttImport.Select("xx_nomei = '" & CLN__STD.NTSCStr(grvImport.NTSGetCurrentDataRow("xx_nomei")) & "' AND xx_nomei <> '   '").Length
      If iRow > 1 Then
        oApp.MsgBoxErr(oApp.Tr(Me, 129247859549186149, "La colonna selezionata è già stata configurata"))
        e.Allow = False
      End If
    Catch ex As Exception
      Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    End Try
  End Sub

#End Region

  ''' <summary>
  ''' Builds the layout list. It starts with a fixed entry whose code is "Terminale", shown as
  ''' "(Predefinito)". Next comes one entry for each setting that GetImpostazioniFile returns for
  ''' the current program, and last strNew when it is not blank.
  ''' </summary>
  Public Overridable Sub CaricaComboLayout(ByVal strNew As String)
    Dim dttCombo As New DataTable
    Dim dttImp As New DataTable
    Try

      dttCombo.Columns.Add("cod", GetType(System.String))
      dttCombo.Columns.Add("val", GetType(System.String))
      dttCombo.Rows.Add(New Object() {"Terminale", "(Predefinito)"})

      If oCleDocu.GetImpostazioniFile(oCallParams.strNomProg, dttImp) Then
        Dim drw As DataRow
        For i As Integer = 0 To dttImp.Rows.Count - 1
          drw = dttImp.Rows(i)
          ' The display text is the code from its eleventh character on. For example,
          ' "XXXXXXXXXXLay1" is shown as "Lay1", and a code of ten characters or fewer shows as
          ' empty text.
          dttCombo.Rows.Add(New Object() {CLN__STD.NTSCStr(drw("rp_liv2")), Mid(CLN__STD.NTSCStr(drw("rp_liv2")), 11)})
          drw = Nothing
        Next
      End If

      ' strNew is appended without checking whether the stored settings already returned the same
      ' code. Passing an existing code lists it twice.
      If strNew.Trim <> "" Then
        dttCombo.Rows.Add(New Object() {strNew, Mid(strNew, 11)})
      End If
      ' Rows are marked unchanged before the table becomes the combo's data source.
      dttCombo.AcceptChanges()

      cbImpostaFile.DataSource = dttCombo
      cbImpostaFile.ValueMember = "cod"
      cbImpostaFile.DisplayMember = "val"
    Catch ex As Exception
      Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    Finally
      ' Only the temporary settings table is released. dttCombo stays alive because the combo is
      ' bound to it.
      dttImp.Clear()
      dttImp.Dispose()
    End Try
  End Sub

  ''' <summary>
  ''' Loads every tab of the form from oCleDocu. The order matters: settings are read first,
  ''' controls are filled with bInLoad raised, the grids are bound, bInLoad is cleared, and
  ''' ImpostaCampi runs last.
  ''' </summary>
  Public Overridable Sub CaricaMaschera()
    Try

      Me.Cursor = Cursors.WaitCursor

      ' If the settings cannot be read, the form closes and nothing else is loaded. The Finally
      ' block still restores the cursor.
      If Not oCleDocu.TerminaleLeggiCheck(oCallParams.strNomProg) Then
        Me.Close()
        Exit Sub
      End If

      ' bInLoad is True while the controls are being filled. If an exception is raised before the
      ' end of the loading, the Catch does not reset it, so it stays True.
      bInLoad = True
      Dim strCod As String

      'tab Parametri generali
      If oCleDocu.bTermExecute Then
        ' ckSilent and lbCommand are only written when execution is enabled. Otherwise they keep
        ' whatever they showed before.
        CType(ckExecute, CheckEdit).Checked = True
        lbCommand.Text = oCleDocu.strTermCommand
        If oCleDocu.bTermSilent Then
          CType(ckSilent, CheckEdit).Checked = True
        Else
          CType(ckSilent, CheckEdit).Checked = False
        End If
      Else
        CType(ckExecute, CheckEdit).Checked = False
      End If
      CType(edNomeFile, TextEdit).Text = oCleDocu.strTermFileName
      If oCleDocu.bTermDeleteAfter Then
        CType(ckDelFile, CheckEdit).Checked = True
      Else
        CType(ckDelFile, CheckEdit).Checked = False
      End If
      If oCleDocu.bTermIgnoreFirstRow Then
        CType(ckIgnore1rk, CheckEdit).Checked = True
      Else
        CType(ckIgnore1rk, CheckEdit).Checked = False
      End If
      If oCleDocu.bTermShowLogErr Then
        CType(ckShowLog, CheckEdit).Checked = True
      Else
        CType(ckShowLog, CheckEdit).Checked = False
      End If

      'tab Parametri file testo
      If oCleDocu.bTermDescr Then
        CType(ckDescrizione, CheckEdit).Checked = True
      Else
        CType(ckDescrizione, CheckEdit).Checked = False
      End If
      If oCleDocu.bTermDesint Then
        CType(ckDesint, CheckEdit).Checked = True
      Else
        CType(ckDesint, CheckEdit).Checked = False
      End If
      If oCleDocu.bTermQuant Then
        CType(ckQuant, CheckEdit).Checked = True
      Else
        CType(ckQuant, CheckEdit).Checked = False
      End If
      If oCleDocu.bTermPrezzi Then
        CType(ckPrezzo, CheckEdit).Checked = True
      Else
        CType(ckPrezzo, CheckEdit).Checked = False
      End If
      If oCleDocu.bTermScont1 Then
        CType(ckSconto1, CheckEdit).Checked = True
      Else
        CType(ckSconto1, CheckEdit).Checked = False
      End If
      If oCleDocu.bTermScont2 Then
        CType(ckSconto2, CheckEdit).Checked = True
      Else
        CType(ckSconto2, CheckEdit).Checked = False
      End If
      If oCleDocu.bTermScont3 Then
        CType(ckSconto3, CheckEdit).Checked = True
      Else
        CType(ckSconto3, CheckEdit).Checked = False
      End If
      If oCleDocu.bTermScont4 Then
        CType(ckSconto4, CheckEdit).Checked = True
      Else
        CType(ckSconto4, CheckEdit).Checked = False
      End If
      If oCleDocu.bTermScont5 Then
        CType(ckSconto5, CheckEdit).Checked = True
      Else
        CType(ckSconto5, CheckEdit).Checked = False
      End If
      If oCleDocu.bTermScont6 Then
        CType(ckSconto6, CheckEdit).Checked = True
      Else
        CType(ckSconto6, CheckEdit).Checked = False
      End If
      If oCleDocu.bTermDatcons Then
        CType(ckDatcons, CheckEdit).Checked = True
      Else
        CType(ckDatcons, CheckEdit).Checked = False
      End If
      ' Article code type: "X", "C" and "B" each select their own option. Any other value,
      ' including an empty one, selects opCodarfo.
      strCod = oCleDocu.strTermTipoArt
      If strCod = "X" Then
        CType(opCodartBarcodeCodarfo, CheckEdit).Checked = True
      ElseIf strCod = "C" Then
        CType(opCodart, CheckEdit).Checked = True
      ElseIf strCod = "B" Then
        CType(opBarcode, CheckEdit).Checked = True
      Else
        CType(opCodarfo, CheckEdit).Checked = True
      End If
      If oCleDocu.bTermBarcodeConfez Then
        CType(ckBarcodeConfez, CheckEdit).Checked = True
      Else
        CType(ckBarcodeConfez, CheckEdit).Checked = False
      End If
      CType(edDecSep, TextEdit).Text = oCleDocu.strTermDecimalSep
      strCod = oCleDocu.strTermFileType
      ' "F" means fixed width, and anything else is treated as delimited. Only the delimited case
      ' loads the field separator, so edSepField is left untouched for fixed files.
      If strCod = "F" Then
        CType(opFixed, CheckEdit).Checked = True
      Else
        CType(opDelim, CheckEdit).Checked = True
        CType(edSepField, TextEdit).Text = oCleDocu.strTermFieldSep
      End If
      ' Position, start and stop values are all shown as plain integers whatever the file type, so
      ' switching type in the form does not lose them.
      CType(edPosArt, TextEdit).Text = oCleDocu.nTermCodartPos.ToString
      CType(edPosDescr, TextEdit).Text = oCleDocu.nTermDescrPos.ToString
      CType(edPosDesint, TextEdit).Text = oCleDocu.nTermDesintPos.ToString
      CType(edPosQua, TextEdit).Text = oCleDocu.nTermQuantPos.ToString
      CType(edPosPre, TextEdit).Text = oCleDocu.nTermPrezziPos.ToString
      CType(edPosSc1, TextEdit).Text = oCleDocu.nTermScont1Pos.ToString
      CType(edPosSc2, TextEdit).Text = oCleDocu.nTermScont2Pos.ToString
      CType(edPosSc3, TextEdit).Text = oCleDocu.nTermScont3Pos.ToString
      CType(edPosSc4, TextEdit).Text = oCleDocu.nTermScont4Pos.ToString
      CType(edPosSc5, TextEdit).Text = oCleDocu.nTermScont5Pos.ToString
      CType(edPosSc6, TextEdit).Text = oCleDocu.nTermScont6Pos.ToString
      CType(edPosDatcons, TextEdit).Text = oCleDocu.nTermDatconsPos.ToString
      CType(edArtDa, TextEdit).Text = oCleDocu.nTermCodartStart.ToString
      CType(edDescrDa, TextEdit).Text = oCleDocu.nTermDescrStart.ToString
      CType(edDesintDa, TextEdit).Text = oCleDocu.nTermDesintStart.ToString
      CType(edQuantDa, TextEdit).Text = oCleDocu.nTermQuantStart.ToString
      CType(edPreDa, TextEdit).Text = oCleDocu.nTermPrezziStart.ToString
      CType(edSc1Da, TextEdit).Text = oCleDocu.nTermScont1Start.ToString
      CType(edSc2Da, TextEdit).Text = oCleDocu.nTermScont2Start.ToString
      CType(edSc3Da, TextEdit).Text = oCleDocu.nTermScont3Start.ToString
      CType(edSc4Da, TextEdit).Text = oCleDocu.nTermScont4Start.ToString
      CType(edSc5Da, TextEdit).Text = oCleDocu.nTermScont5Start.ToString
      CType(edSc6Da, TextEdit).Text = oCleDocu.nTermScont6Start.ToString
      CType(edDatconsDa, TextEdit).Text = oCleDocu.nTermDatconsStart.ToString
      CType(edArtA, TextEdit).Text = oCleDocu.nTermCodartStop.ToString
      CType(edDescrA, TextEdit).Text = oCleDocu.nTermDescrStop.ToString
      CType(edDesintA, TextEdit).Text = oCleDocu.nTermDesintStop.ToString
      CType(edQuantA, TextEdit).Text = oCleDocu.nTermQuantStop.ToString
      CType(edPreA, TextEdit).Text = oCleDocu.nTermPrezziStop.ToString
      CType(edSc1A, TextEdit).Text = oCleDocu.nTermScont1Stop.ToString
      CType(edSc2A, TextEdit).Text = oCleDocu.nTermScont2Stop.ToString
      CType(edSc3A, TextEdit).Text = oCleDocu.nTermScont3Stop.ToString
      CType(edSc4A, TextEdit).Text = oCleDocu.nTermScont4Stop.ToString
      CType(edSc5A, TextEdit).Text = oCleDocu.nTermScont5Stop.ToString
      CType(edSc6A, TextEdit).Text = oCleDocu.nTermScont6Stop.ToString
      CType(edDatconsA, TextEdit).Text = oCleDocu.nTermDatconsStop.ToString
      'Divisore quantita
      CType(edDivQuant, TextEdit).Text = oCleDocu.nTermDivQuant.ToString
      ' Divisors for price and the six discounts follow the quantity divisor, one field each,
      ' shown as integers.
      CType(edDivPrezzo, TextEdit).Text = oCleDocu.nTermDivPrezzi.ToString
      CType(edDivSc1, TextEdit).Text = oCleDocu.nTermDivScont1.ToString
      CType(edDivSc2, TextEdit).Text = oCleDocu.nTermDivScont2.ToString
      CType(edDivSc3, TextEdit).Text = oCleDocu.nTermDivScont3.ToString
      CType(edDivSc4, TextEdit).Text = oCleDocu.nTermDivScont4.ToString
      CType(edDivSc5, TextEdit).Text = oCleDocu.nTermDivScont5.ToString
      CType(edDivSc6, TextEdit).Text = oCleDocu.nTermDivScont6.ToString

      'tab importazione
      CType(ckExecuteI, CheckEdit).Checked = oCleDocu.bTermExecuteI
      lbCommandI.Text = oCleDocu.strTermCommandI
      CType(ckSilentI, CheckEdit).Checked = oCleDocu.bTermSilentI
      CType(edNomeFileI, TextEdit).Text = oCleDocu.strTermFileNameI
      CType(ckDelFileI, CheckEdit).Checked = oCleDocu.bTermDeleteAfterI
      CType(ckIgnore1rkI, CheckEdit).Checked = oCleDocu.bTermIgnoreFirstRowI
      CType(ckPrezziI, CheckEdit).Checked = oCleDocu.bTermRicalPrezI
      CType(ckScontiI, CheckEdit).Checked = oCleDocu.bTermRicalScontI
      CType(ckProvvI, CheckEdit).Checked = oCleDocu.bTermRicalProvvI
      CType(ckShowLogI, CheckEdit).Checked = oCleDocu.bTermShowLogErrI
      strCod = oCleDocu.strTermFileTypeI
      ' Import and export use the opposite coding: "S" means delimited and anything else means
      ' fixed. Here the separator is loaded in both cases.
      If strCod = "S" Then
        'Delimitato
        CType(opDelimI, CheckEdit).Checked = True
      Else
        CType(opFixedI, CheckEdit).Checked = True
      End If
      CType(edSepFieldI, TextEdit).Text = oCleDocu.strTermFieldSepI
      CType(edDecSepI, TextEdit).Text = oCleDocu.strTermDecimalSepI

      'Parametri modelli conf.
      CType(ckMatricI, CheckEdit).Checked = oCleDocu.bMatricI
      ' The numeric settings for the configurable models are turned into text with NTSCStr before
      ' being shown.
      CType(edMatricI, TextEdit).Text = CLN__STD.NTSCStr(oCleDocu.lMatricI)
      CType(edQtaMatrI, TextEdit).Text = CLN__STD.NTSCStr(oCleDocu.lQtaMatrI)
      CType(ckTagliaI, CheckEdit).Checked = oCleDocu.bTagliaI
      CType(edTagliaI, TextEdit).Text = CLN__STD.NTSCStr(oCleDocu.lTagliaI)
      CType(edQtaTagliaI, TextEdit).Text = CLN__STD.NTSCStr(oCleDocu.lQtaTagliaI)

      CType(ckTipoRigaI, CheckEdit).Checked = oCleDocu.bTipoRigaI

      ' The import grid is bound to the same dttImport that the grvImport handlers query, so the
      ' numbering and duplicate checks see the rows being edited.
      dcImport.DataSource = oCleDocu.dttImport
      grImport.DataSource = dcImport

      'tab esportazione
      CType(ckExecuteE, CheckEdit).Checked = oCleDocu.bTermExecuteE
      lbCommandE.Text = oCleDocu.strTermCommandE
      CType(ckSilentE, CheckEdit).Checked = oCleDocu.bTermSilentE
      CType(edNomeFileE, TextEdit).Text = oCleDocu.strTermFileNameE

      CType(ckGenTracciatoE, CheckEdit).Checked = oCleDocu.bGeneraTracE

      CType(ckShowLogE, CheckEdit).Checked = oCleDocu.bTermShowLogErrE
      strCod = oCleDocu.strTermFileTypeE
      ' As with import, "S" selects delimited and any other value selects fixed, and the export
      ' field separator is loaded whatever the type.
      If strCod = "S" Then
        'Delimitato
        CType(opDelimE, CheckEdit).Checked = True
      Else
        CType(opFixedE, CheckEdit).Checked = True
      End If
      CType(edSepFieldE, TextEdit).Text = oCleDocu.strTermFieldSepE

      'Parametri modelli conf.
      CType(ckMatricE, CheckEdit).Checked = oCleDocu.bMatricE
      CType(edMatrE, TextEdit).Text = CLN__STD.NTSCStr(oCleDocu.lMatricE)
      CType(edQtaMatrE, TextEdit).Text = CLN__STD.NTSCStr(oCleDocu.lQtaMatrE)
      CType(ckTagliaE, CheckEdit).Checked = oCleDocu.bTagliaE
      CType(edTagliaE, TextEdit).Text = CLN__STD.NTSCStr(oCleDocu.lTagliaE)
      CType(edQtaTagliaE, TextEdit).Text = CLN__STD.NTSCStr(oCleDocu.lQtaTagliaE)

      CType(ckTipoRigaE, CheckEdit).Checked = oCleDocu.bTipoRigaE
      CType(ckRimuoviVbcrlf, CheckEdit).Checked = oCleDocu.bRimuoviVbcrlfE

      ' The export grid is bound to dttExport, the table that the grvExport handlers search for
      ' the maximum position and for duplicate names.
      dcExport.DataSource = oCleDocu.dttExport
      grExport.DataSource = dcExport

      bInLoad = False

      ' ImpostaCampi runs only after every value is loaded and bInLoad is cleared. Any exception
      ' raised earlier skips it.
      ImpostaCampi()

    Catch ex As Exception
      ' Errors are reported through GestError, and the form stays open with whatever was loaded up
      ' to that point.
      Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    Finally
      Me.Cursor = Cursors.Default
    End Try
  End Sub

End Class
