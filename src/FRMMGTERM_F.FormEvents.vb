' Prepares the field-lookup tables and loads stored settings into the form's controls. CaricaCombo
' fills two caller-supplied code/label tables, and the program name in oCallParams.strNomProg
' decides whether three extra codes are added. The Load handler runs InitControls, selects the
' first tab, builds the date-format hint and then calls GctlSetRoules. The ActivatedFirst handler
' asks oCleDocu to read its stored values, copies them into the general, internal ("I") and
' external ("E") control groups, and binds the import and export grids. It then clears bInLoad and
' calls ImpostaCampi.
Imports SytaVan.CLE__CLN
Imports SytaVan.CLS__STD
Imports SytaVan.CLS__ADO
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors

Partial Public Class FRMMGTERM_F
    Inherits FRM__CHIL

    'Imposta i dati nelle combo
    'Nota: per chiamata da TERM
    Public Overridable Sub CaricaCombo(ByRef dttCmbI As DataTable, ByRef dttCmbE As DataTable)
        ' The caller must pass two existing tables that do not yet have "cod" or "val" columns. A
        ' duplicate column name or a Nothing table throws, and the error goes to the Catch below.
        ' A failure on the first table leaves the second one untouched.
        Try
            With dttCmbI
                ' Each row is a pair of a short code in "cod" and a display label in "val". Both
                ' tables use the same two-column shape, so either can be bound the same way.
                .Columns.Add("cod", GetType(String))
                .Columns.Add("val", GetType(String))
                ' The row of three spaces is the "(Nessuno)" choice. Only the first table gets it,
                ' and the second table has no empty option.
                .Rows.Add(New Object() {"   ", "(Nessuno)"})
                .Rows.Add(New Object() {"art", "Articolo"})
                ' The "acf", "bar" and "all" codes appear only in the first table. For a program
                ' other than BNORGSOR, the first table gets 39 rows and the second 35. The
                ' difference of 4 is these three codes plus the blank row.
                .Rows.Add(New Object() {"acf", "Art. C/F"})
                .Rows.Add(New Object() {"bar", "Barcode"})
                .Rows.Add(New Object() {"all", "Art. o Barcode o Art. C/F"})
                .Rows.Add(New Object() {"des", "Descrizione"})
                .Rows.Add(New Object() {"dei", "Desc. interna"})
                .Rows.Add(New Object() {"unm", "Unità di misura"})
                .Rows.Add(New Object() {"col", "Colli"})
                .Rows.Add(New Object() {"qta", "Quantità"})
                .Rows.Add(New Object() {"prz", "Prezzo"})
                .Rows.Add(New Object() {"sc1", "Sconto 1"})
                .Rows.Add(New Object() {"sc2", "Sconto 2"})
                .Rows.Add(New Object() {"sc3", "Sconto 3"})
                .Rows.Add(New Object() {"sc4", "Sconto 4"})
                .Rows.Add(New Object() {"sc5", "Sconto 5"})
                .Rows.Add(New Object() {"sc6", "Sconto 6"})
                .Rows.Add(New Object() {"pr1", "Perc. provvigioni 1"})
                .Rows.Add(New Object() {"pr2", "Perc. provvigioni 2"})
                .Rows.Add(New Object() {"ma1", "Magazzino 1"})
                .Rows.Add(New Object() {"ma2", "Magazzino 2"})
                .Rows.Add(New Object() {"not", "Note"})
                .Rows.Add(New Object() {"cau", "Causale"})
                .Rows.Add(New Object() {"cnp", "Contropartita"})
                .Rows.Add(New Object() {"iva", "Codice iva"})
                .Rows.Add(New Object() {"str", "Stampa riga"})
                .Rows.Add(New Object() {"com", "Commessa"})
                .Rows.Add(New Object() {"lot", "Lotto"})
                .Rows.Add(New Object() {"cda", "Centro di CA"})
                .Rows.Add(New Object() {"cca", "Conto contropartita CA"})
                .Rows.Add(New Object() {"mi1", "Misura 1"})
                .Rows.Add(New Object() {"mi2", "Misura 2"})
                .Rows.Add(New Object() {"mi3", "Misura 3"})
                .Rows.Add(New Object() {"fas", "Fase"})
                .Rows.Add(New Object() {"ubi", "Ubicazione"})
                .Rows.Add(New Object() {"prn", "Prezzo netto"})
                .Rows.Add(New Object() {"pro", "Promozione"})
                .Rows.Add(New Object() {"dic", "Data inizio competenza"})
                .Rows.Add(New Object() {"dif", "Data fine competenza"})
                ' Only the BNORGSOR caller gets the delivery-date, confirmed and released codes.
                ' It gets them in both tables, which gives 42 rows and 38 rows.
                If oCallParams.strNomProg = "BNORGSOR" Then
                    .Rows.Add(New Object() {"dtc", "Data consegna"})
                    .Rows.Add(New Object() {"con", "Confermato"})
                    .Rows.Add(New Object() {"ril", "Rilasciato"})
                End If
            End With
            ' The second table repeats the first table's codes from "des" onward, in the same
            ' order. It starts with "art" and has no blank, "acf", "bar" or "all" rows.
            With dttCmbE
                .Columns.Add("cod", GetType(String))
                .Columns.Add("val", GetType(String))
                .Rows.Add(New Object() {"art", "Articolo"})
                .Rows.Add(New Object() {"des", "Descrizione"})
                .Rows.Add(New Object() {"dei", "Desc. interna"})
                .Rows.Add(New Object() {"unm", "Unità di misura"})
                .Rows.Add(New Object() {"col", "Colli"})
                .Rows.Add(New Object() {"qta", "Quantità"})
                .Rows.Add(New Object() {"prz", "Prezzo"})
                .Rows.Add(New Object() {"sc1", "Sconto 1"})
                .Rows.Add(New Object() {"sc2", "Sconto 2"})
                .Rows.Add(New Object() {"sc3", "Sconto 3"})
                .Rows.Add(New Object() {"sc4", "Sconto 4"})
                .Rows.Add(New Object() {"sc5", "Sconto 5"})
                .Rows.Add(New Object() {"sc6", "Sconto 6"})
                .Rows.Add(New Object() {"pr1", "Perc. provvigioni 1"})
                .Rows.Add(New Object() {"pr2", "Perc. provvigioni 2"})
                .Rows.Add(New Object() {"ma1", "Magazzino 1"})
                .Rows.Add(New Object() {"ma2", "Magazzino 2"})
                .Rows.Add(New Object() {"not", "Note"})
                .Rows.Add(New Object() {"cau", "Causale"})
                .Rows.Add(New Object() {"cnp", "Contropartita"})
                .Rows.Add(New Object() {"iva", "Codice iva"})
                .Rows.Add(New Object() {"str", "Stampa riga"})
                .Rows.Add(New Object() {"com", "Commessa"})
                .Rows.Add(New Object() {"lot", "Lotto"})
                .Rows.Add(New Object() {"cda", "Centro di CA"})
                .Rows.Add(New Object() {"cca", "Conto contropartita CA"})
                .Rows.Add(New Object() {"mi1", "Misura 1"})
                .Rows.Add(New Object() {"mi2", "Misura 2"})
                .Rows.Add(New Object() {"mi3", "Misura 3"})
                .Rows.Add(New Object() {"fas", "Fase"})
                .Rows.Add(New Object() {"ubi", "Ubicazione"})
                .Rows.Add(New Object() {"prn", "Prezzo netto"})
                .Rows.Add(New Object() {"pro", "Promozione"})
                .Rows.Add(New Object() {"dic", "Data inizio competenza"})
                .Rows.Add(New Object() {"dif", "Data fine competenza"})
                If oCallParams.strNomProg = "BNORGSOR" Then
                    .Rows.Add(New Object() {"dtc", "Data consegna"})
                    .Rows.Add(New Object() {"con", "Confermato"})
                    .Rows.Add(New Object() {"ril", "Rilasciato"})
                End If
            End With

        Catch Err As Exception
            ' Any exception is passed to CLN__STD.GestError along with the form, the application's
            ' error info and its error log file path. Any rows already added before the failure
            ' stay in the tables.
            Dim strErr As String = CLN__STD.GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub


    ''' <summary>
    ''' InitControls runs first, so the tab selection, label text and GctlSetRoules below all work
    ''' on controls it has already set up.
    ''' </summary>
    Public Overridable Sub FRMMGTERM_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            InitControls()

            ' The first page of tcImport is always the one shown when the form opens.
            tcImport.SelectedTabPageIndex = 0

            Dim strSep As String
            ' The separator comes from the current thread's culture, so the hint matches how dates
            ' are typed on this machine.
            strSep = Threading.Thread.CurrentThread.CurrentCulture.DateTimeFormat.DateSeparator

            ' With "/" as the culture's separator, the text becomes "Formati: gg|/|mm|/|aa", a
            ' line break, then "gg|/|mm|/|aaaa". This shows the two-digit and four-digit year
            ' layouts. The text goes through oApp.Tr together with a numeric key.
            lbSeparatoriDate.Text = oApp.Tr(Me, 130086830881148175, "Formati: gg|" & strSep & "|mm|" & strSep & "|aa" & vbCrLf & "gg|" & strSep & "|mm|" & strSep & "|aaaa")

            'ISTRUZIONI PER ABILITAZIONE/DISABILITAZIONE CONTROLLI
            GctlSetRoules()
        Catch Err As Exception
            Dim strErr As String = CLN__STD.GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub


    ''' <summary>
    ''' Fills every control from oCleDocu's fields. This only happens after TerminaleLeggiCheck
    ''' succeeds for the current program name.
    ''' </summary>
    Public Overridable Sub FRMMGTERM_ActivatedFirst(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.ActivatedFirst
        Try
            Dim strRet As String
            Dim strTipoArt As String, strFileType As String, strFileTypeI As String, strFileTypeE As String

            Try

                ' The wait cursor is set inside the inner Try. The outer Finally restores it on
                ' every exit path, including the early close and a caught error.
                Me.Cursor = Cursors.WaitCursor

                'LETTURA DATI DA TERMTAB
                If Not oCleDocu.TerminaleLeggiCheck(oCallParams.strNomProg) Then
                    Me.Close()
                    ' Exit Try leaves only the inner block. The outer Finally still runs, so the
                    ' cursor is reset even when the form closes here. bInLoad is not set on this
                    ' path.
                    Exit Try
                End If

                ' bInLoad stays True for the whole span in which controls are filled from stored
                ' values. It is cleared just before ImpostaCampi.
                bInLoad = True
                'FINE

                If oCleDocu.bTermExecute Then
                    ckExecute.Checked = True
                    ' The command text and the silent flag are loaded only when execution is
                    ' enabled. When it is off, lbCommand and ckSilent keep whatever values they
                    ' had before.
                    lbCommand.Text = oCleDocu.strTermCommand
                    If oCleDocu.bTermSilent Then
                        ckSilent.Checked = True
                    Else
                        ckSilent.Checked = False
                    End If
                Else
                    ckExecute.Checked = False
                End If

                edNomeFile.Text = oCleDocu.strTermFileName
                If oCleDocu.bTermDeleteAfter Then
                    ckDelFile.Checked = True
                Else
                    ckDelFile.Checked = False
                End If

                If oCleDocu.bTermIgnoreFirstRow Then
                    ckIgnore1rk.Checked = True
                Else
                    ckIgnore1rk.Checked = False
                End If

                If oCleDocu.bTermShowLogErr Then
                    ckShowLog.Checked = True
                Else
                    ckShowLog.Checked = False
                End If

                If oCleDocu.bTermDescr Then
                    ckDescrizione.Checked = True
                Else
                    ckDescrizione.Checked = False
                End If

                If oCleDocu.bTermDesint Then
                    ckDesint.Checked = True
                Else
                    ckDesint.Checked = False
                End If

                If oCleDocu.bTermQuant Then
                    ckQuant.Checked = True
                Else
                    ckQuant.Checked = False
                End If

                If oCleDocu.bTermPrezzi Then
                    ckPrezzo.Checked = True
                Else
                    ckPrezzo.Checked = False
                End If

                If oCleDocu.bTermScont1 Then
                    ckSconto1.Checked = True
                Else
                    ckSconto1.Checked = False
                End If

                If oCleDocu.bTermScont2 Then
                    ckSconto2.Checked = True
                Else
                    ckSconto2.Checked = False
                End If

                If oCleDocu.bTermDatcons Then
                    ckDatcons.Checked = True
                Else
                    ckDatcons.Checked = False
                End If

                ' The stored article type maps to a different letter in cbCampi. "X" selects "A",
                ' "C" selects "B" and "B" selects "C". Any other value, including an empty one,
                ' selects "D".
                strTipoArt = oCleDocu.strTermTipoArt
                If strTipoArt = "X" Then
                    cbCampi.SelectedValue = "A"
                ElseIf strTipoArt = "C" Then
                    cbCampi.SelectedValue = "B"
                ElseIf strTipoArt = "B" Then
                    cbCampi.SelectedValue = "C"
                Else
                    cbCampi.SelectedValue = "D"
                End If

                If oCleDocu.bTermBarcodeConfez Then
                    ckBarcodeConfez.Checked = True
                Else
                    ckBarcodeConfez.Checked = False
                End If

                edDecSep.Text = oCleDocu.strTermDecimalSep

                ' In the general group, only "F" selects fixed layout. Any other value selects
                ' delimited, and only that branch loads the field separator into edSepField.
                strFileType = oCleDocu.strTermFileType
                If strFileType = "F" Then
                    opFixed.Checked = True
                Else
                    opDelim.Checked = True
                    edSepField.Text = oCleDocu.strTermFieldSep
                End If

                ' The numeric settings are shown as text through ToString. The first block holds
                ' each field's position, and the next two hold its start and stop columns.
                edPosArt.Text = oCleDocu.nTermCodartPos.ToString
                edPosDescr.Text = oCleDocu.nTermDescrPos.ToString
                edPosDesint.Text = oCleDocu.nTermDesintPos.ToString
                edPosQua.Text = oCleDocu.nTermQuantPos.ToString
                edPosPre.Text = oCleDocu.nTermPrezziPos.ToString
                edPosSc1.Text = oCleDocu.nTermScont1Pos.ToString
                edPosSc2.Text = oCleDocu.nTermScont2Pos.ToString
                edPosDatcons.Text = oCleDocu.nTermDatconsPos.ToString

                edArtDa.Text = oCleDocu.nTermCodartStart.ToString
                edDescrDa.Text = oCleDocu.nTermDescrStart.ToString
                edDesintDa.Text = oCleDocu.nTermDesintStart.ToString
                edQuantDa.Text = oCleDocu.nTermQuantStart.ToString
                edPreDa.Text = oCleDocu.nTermPrezziStart.ToString
                edSc1Da.Text = oCleDocu.nTermScont1Start.ToString
                edSc2Da.Text = oCleDocu.nTermScont2Start.ToString
                edDatconsDa.Text = oCleDocu.nTermDatconsStart.ToString

                edArtA.Text = oCleDocu.nTermCodartStop.ToString
                edDescrA.Text = oCleDocu.nTermDescrStop.ToString
                edDesintA.Text = oCleDocu.nTermDesintStop.ToString
                edQuantA.Text = oCleDocu.nTermQuantStop.ToString
                edPreA.Text = oCleDocu.nTermPrezziStop.ToString
                edSc1A.Text = oCleDocu.nTermScont1Stop.ToString
                edSc2A.Text = oCleDocu.nTermScont2Stop.ToString
                edDatconsA.Text = oCleDocu.nTermDatconsStop.ToString

                ' The divisors for quantity, price and the two discounts are shown alongside the
                ' column settings.
                edDivQuant.Text = oCleDocu.nTermDivQuant.ToString
                edDivPrezzo.Text = oCleDocu.nTermDivPrezzi.ToString
                edDivSc1.Text = oCleDocu.nTermDivScont1.ToString
                edDivSc2.Text = oCleDocu.nTermDivScont2.ToString


                'INTERNO
                ckExecuteI.Checked = oCleDocu.bTermExecuteI
                lbCommandI.Text = oCleDocu.strTermCommandI
                ckSilentI.Checked = oCleDocu.bTermSilentI
                edNomeFileI.Text = oCleDocu.strTermFileNameI
                ckDelFileI.Checked = oCleDocu.bTermDeleteAfterI
                ckIgnore1rkI.Checked = oCleDocu.bTermIgnoreFirstRowI
                ckPrezziI.Checked = oCleDocu.bTermRicalPrezI
                ckScontiI.Checked = oCleDocu.bTermRicalScontI
                ckProvvI.Checked = oCleDocu.bTermRicalProvvI
                ckShowLogI.Checked = oCleDocu.bTermShowLogErrI
                strFileTypeI = oCleDocu.strTermFileTypeI
                ' The internal and external groups test for "S", which is the reverse of the
                ' general group's "F" test. Here, "S" selects delimited and any other value
                ' selects fixed. Their field separator is loaded in either case.
                If strFileTypeI = "S" Then
                    opDelimI.Checked = True
                Else
                    opFixedI.Checked = True
                End If
                edSepFieldI.Text = oCleDocu.strTermFieldSepI
                edDecSepI.Text = oCleDocu.strTermDecimalSepI
                ckTipoRigaI.Checked = oCleDocu.bTipoRigaI

                ' The grid gets its data through dcImport rather than directly from the table. The
                ' rows shown are those of oCleDocu.dttImport.
                dcImport.DataSource = oCleDocu.dttImport
                grImport.DataSource = dcImport

                'ESTERNO
                ckExecuteE.Checked = oCleDocu.bTermExecuteE
                lbCommandE.Text = oCleDocu.strTermCommandE
                ckSilentE.Checked = oCleDocu.bTermSilentE
                edNomeFileE.Text = oCleDocu.strTermFileNameE
                ckGenTracciatoE.Checked = oCleDocu.bGeneraTracE
                ckShowLogE.Checked = oCleDocu.bTermShowLogErrE
                strFileTypeE = oCleDocu.strTermFileTypeE
                If strFileTypeE = "S" Then
                    opDelimE.Checked = True
                Else
                    opFixedE.Checked = True
                End If
                edSepFieldE.Text = oCleDocu.strTermFieldSepE
                ckTipoRigaE.Checked = oCleDocu.bTipoRigaE
                ckRimuoviVbcrlf.Checked = oCleDocu.bRimuoviVbcrlfE

                ' The export grid is bound the same way, through dcExport, to oCleDocu.dttExport.
                dcExport.DataSource = oCleDocu.dttExport
                grExport.DataSource = dcExport

                ' bInLoad is cleared before ImpostaCampi, so ImpostaCampi runs with the flag
                ' False.
                bInLoad = False
                ImpostaCampi()

            Catch Err As Exception
                ' An error in any step above skips the remaining assignments, the flag reset and
                ' ImpostaCampi, and is reported through GestError.
                strRet = CLN__STD.GestError(Err, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
            End Try
        Finally
            ' This runs on every exit from the inner block, whether it ends normally, exits early
            ' or catches an error.
            Me.Cursor = Cursors.Default
        End Try
    End Sub


End Class
