' Shows the order rows that can be picked up into a document, lets the user edit, delete, mark and
' colour them, and hands the confirmed rows back to the caller. Init must run first: it stores the
' menu, application and parameter object and creates the CLEMGDOCU entity that every later step
' uses. The Load handler then sets up the grid columns, reads the barcode options and calls
' Ricerca, which fills the SELDOC table of dsHlbc. After that, barcode scans, terminal file
' imports, list selections and grid edits all change SELDOC through the entity, and each path
' re-runs SettaColore over the rows. cmdConferma passes the filtered table back through
' oParam.oParam, while cmdAnnulla sets it to Nothing.
Imports System.Runtime.InteropServices
Imports DevExpress.Data
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class FRMVEHLBC
    Inherits FRM__CHIL

    ''' <summary>
    ''' Entity that loads, saves and imports the rows; it is created in Init and used by every
    ''' handler afterwards.
    ''' </summary>
    Public oCleDocu As CLEMGDOCU
    ''' <summary>
    ''' Caller's parameter object: its fields drive the query in Ricerca and the status-5 check in
    ''' SettaColore, and its oParam member receives the result when the form closes.
    ''' </summary>
    Public oParam As CLE__PATB
    ''' <summary>
    ''' Holds the SELDOC table that the entity fills and changes; the grid, SettaColore and the
    ''' confirm filter all work on this same table.
    ''' </summary>
    Public dsHlbc As New DataSet
    ''' <summary>
    ''' Binding source between SELDOC and the grid; edBarcode_Validated moves its Position to focus
    ''' a scanned row.
    ''' </summary>
    Public dcHlbc As New BindingSource

    ''' <summary>
    ''' Returns False, after showing the error, when the entity cannot be created, so the caller
    ''' must not show the form in that case.
    ''' </summary>
    Public Function Init(ByRef Menu As CLE__MENU, ByVal NomeZoom As String, ByRef Param As CLE__PATB _
                            , Optional ByVal Ditta As String = "" _
                            , Optional ByRef SharedControls As CLE__EVNT = Nothing _
                            ) As Boolean

        oMenu = Menu
        oApp = oMenu.App

        ' A non-empty Ditta argument overrides the application's current company for every
        ' settings read and zoom on this form.
        If Ditta <> "" Then DittaCorrente = Ditta Else DittaCorrente = oApp.Ditta
        If Ditta <> "" Then DittaCorrente = Ditta
        oParam = Param
        Call InitializeComponent()

        ' Takes the designer size as the lower bound, so the form can be enlarged but not made
        ' smaller than its layout.
        Me.MinimumSize = Me.Size
        Me.MinimizeBox = False

        Dim StrErr As String = ""


        Dim objEnt As Object = Nothing
        ' Creates the entity dynamically; on failure StrErr carries the reason into the message
        ' below.
        If Not CLN__STD.NTSIstanziaDll(oApp.ServerDir, oApp.NetDir, "BNVEHLBC", "BEMGDOCU", objEnt, StrErr, False, "", "") Then
            oApp.MsgBoxErr(oApp.Tr(Me, 128581693271641409, _
                "ERRORE in fase di creazione Entity:" & vbCrLf & _
                "|" & StrErr & "|"))
            Return False
        End If
        oCleDocu = DirectCast(objEnt, CLEMGDOCU)

        ' Menu.Remoting decides whether the entity runs remotely and fills the server and port
        ' that are passed to oCleDocu.Init.
        bRemoting = Menu.Remoting("BNVEHLBC", strRemoteServer, strRemotePort)
        oCleDocu.Init(oApp, oScript, oMenu.oCleComm, "", bRemoting, strRemoteServer, strRemotePort)

        ' Events raised by the entity are routed to GestisciEventiEntity for the lifetime of the
        ' form.
        AddHandler oCleDocu.RemoteEvent, AddressOf GestisciEventiEntity
        Return True

    End Function

    ''' <summary>
    ''' Bracketed by InitControlsBeginEndInit False/True so that setup happens while the controls
    ''' are in init mode. Any exception is logged and setup still ends with the closing call.
    ''' </summary>
    Public Overridable Sub InitControls()
        Call InitControlsBeginEndInit(Me, False)

        Try
            ' Code/description lookup for the status column; the codes match the values
            ' SettaColore writes into xx_status.
            Dim dtStatusRiga As New DataTable
            dtStatusRiga.Columns.Add("cod", GetType(String))
            dtStatusRiga.Columns.Add("val", GetType(String))
            dtStatusRiga.Rows.Add(New Object() {"N", "Evadibile"})
            dtStatusRiga.Rows.Add(New Object() {"1", "Qta eva = Qta res"})
            dtStatusRiga.Rows.Add(New Object() {"2", "Qta > Qta eva + Qta da eva"})
            dtStatusRiga.Rows.Add(New Object() {"3", "No ordine"})
            dtStatusRiga.Rows.Add(New Object() {"4", "Qta eva < Qta res"})
            dtStatusRiga.Rows.Add(New Object() {"5", "Non evadibile"})
            dtStatusRiga.AcceptChanges()

            ' Code/description lookup for the order type column; the single-space entry gives rows
            ' with a blank type an empty description.
            Dim dtTipoOrd As New DataTable
            dtTipoOrd.Columns.Add("cod", GetType(String))
            dtTipoOrd.Columns.Add("val", GetType(String))
            dtTipoOrd.Rows.Add(New Object() {"R", "Impegno cliente"})
            dtTipoOrd.Rows.Add(New Object() {"O", "Ordine fornitore"})
            dtTipoOrd.Rows.Add(New Object() {"H", "Ordine di produzione"})
            dtTipoOrd.Rows.Add(New Object() {"X", "Impegno Trasferimento"})
            dtTipoOrd.Rows.Add(New Object() {"Q", "Preventivo"})
            dtTipoOrd.Rows.Add(New Object() {"#", "Impegno di commessa"})
            dtTipoOrd.Rows.Add(New Object() {"V", "Impegno cliente aperto"})
            dtTipoOrd.Rows.Add(New Object() {"$", "Ordine fornitore aperto"})
            dtTipoOrd.Rows.Add(New Object() {"Y", "Impegno di produzione"})
            dtTipoOrd.Rows.Add(New Object() {" ", ""})
            dtTipoOrd.AcceptChanges()

            grvHlbc.NTSSetParam(oMenu, oApp.Tr(Me, 128230023157574793, "Griglia righe d'ordine"))
            ' Rows can be edited but not added from the grid; new rows only come from the entity,
            ' through barcodes, lists or file import.
            grvHlbc.NTSAllowUpdate = True
            grvHlbc.NTSAllowInsert = False
            xx_status.NTSSetParamCMB(oMenu, oApp.Tr(Me, 128709844113125000, "Status riga"), dtStatusRiga, "val", "cod")
            xx_conto.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 128775259622690000, "Conto"), 3)
            mo_codart.NTSSetParamSTRTabe(oMenu, oApp.Tr(Me, 128775259633454000, "Articolo"), 1, True) ' 2015-04-20   Dalla 0 alla 1 abilito lo zoom codice
            mo_magaz.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 128775259643438000, "Magazzino"), 200)
            mo_fase.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 128775259653110000, "Fase"), 2)
            ' Links the phase column to the article column of the same row.
            mo_fase.ArtiPerFase = mo_codart
            mo_tipork.NTSSetParamCMB(oMenu, oApp.Tr(Me, 128775259662470000, "tipo ord."), dtTipoOrd, "val", "cod")
            ' Year is limited to 0..9999, and order number and row to 0..999999999, with no
            ' decimals.
            mo_anno.NTSSetParamNUM(oMenu, oApp.Tr(Me, 128775259673078000, "Anno ord."), "0", 4, 0, 9999)
            mo_serie.NTSSetParamSTR(oMenu, oApp.Tr(Me, 128775259683998000, "Serie ord."), CLN__STD.SerieMaxLen, True)
            mo_numord.NTSSetParamNUM(oMenu, oApp.Tr(Me, 128775259692734000, "Num. ord."), "0", 9, 0, 999999999)
            mo_riga.NTSSetParamNUM(oMenu, oApp.Tr(Me, 128775259702250000, "Riga ord."), "0", 9, 0, 999999999)

            xx_datord.NTSSetParamDATA(oMenu, oApp.Tr(Me, 128775259802870000, "Data ord."), True)
            mo_datcons.NTSSetParamDATA(oMenu, oApp.Tr(Me, 128775259713482000, "Data cons."), True)

            mo_quant.NTSSetParamNUM(oMenu, oApp.Tr(Me, 128582680133906250, "Qta ordin."), oApp.FormatQta, 15)
            mo_quaeva.NTSSetParamNUM(oMenu, oApp.Tr(Me, 128775259762310000, "Qta evasa"), oApp.FormatQta, 15)
            ' Unlike the other quantity columns, the quantity to fulfil gets an explicit range of
            ' 0 up to 15 nines, so negative values are rejected.
            xx_quadaeva.NTSSetParamNUM(oMenu, oApp.Tr(Me, 128775259771358000, "Qta da evadere"), oApp.FormatQta, 15, 0, 999999999999999D)

            ' Check column stored as "S" when ticked and "C" when not; the confirm filter and
            ' SettaColore test for "S".
            xx_flevasdaeva.NTSSetParamCHK(oMenu, oApp.Tr(Me, 128775259781654000, "Evaso C/S"), "S", "C")
            xx_qtares.NTSSetParamNUM(oMenu, oApp.Tr(Me, 128775259791482000, "Qta resid."), oApp.FormatQta, 15)

            mo_descr.NTSSetParamSTR(oMenu, oApp.Tr(Me, 128775259378168000, "Descr. Articolo"), 0, True)
            xx_magaz.NTSSetParamSTR(oMenu, oApp.Tr(Me, 128775259390180000, "Descr. magazzino"), 0, True)
            xx_riferim.NTSSetParamSTR(oMenu, oApp.Tr(Me, 128775259400788000, "Riferimenti"), 0, True)
            mo_note.NTSSetParamSTR(oMenu, oApp.Tr(Me, 128775259412332000, "Note riga"), 0, True)
            mo_prezzo.NTSSetParamNUM(oMenu, oApp.Tr(Me, 128775259424032000, "Prezzo unitario"), oApp.FormatPrzUn, 15)

            mo_scont1.NTSSetParamNUM(oMenu, oApp.Tr(Me, 128775259434952000, "Sc. 1"), oApp.FormatSconti, 6)
            mo_scont2.NTSSetParamNUM(oMenu, oApp.Tr(Me, 128775259444000000, "Sc. 2"), oApp.FormatSconti, 6)
            mo_scont3.NTSSetParamNUM(oMenu, oApp.Tr(Me, 128775259454608000, "Sc. 3"), oApp.FormatSconti, 6)
            mo_scont4.NTSSetParamNUM(oMenu, oApp.Tr(Me, 128775259464436000, "Sc. 4"), oApp.FormatSconti, 6)
            mo_scont5.NTSSetParamNUM(oMenu, oApp.Tr(Me, 128775259474888000, "Sc. 5"), oApp.FormatSconti, 6)
            mo_scont6.NTSSetParamNUM(oMenu, oApp.Tr(Me, 128775259487992000, "Sc. 6"), oApp.FormatSconti, 6)

            mo_commeca.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 128775259497976000, "Commessa"), 10)
            mo_subcommeca.NTSSetParamSTR(oMenu, oApp.Tr(Me, 128775259508584000, "S. comm."), 0, True)

            xx_codpaga.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 128775259517476000, "Cod. pagamento"), 215)
            xx_coddest.NTSSetParamNUM(oMenu, oApp.Tr(Me, 128775259527304000, "Cod. destinazione"), "0", 9)

            edBarcode.NTSSetParam(oMenu, oApp.Tr(Me, 128710686095774906, "Barcode"), 0, True)
            ' Marks the status column as required.
            xx_status.NTSSetRichiesto()

            ' Registers backcolor_row as the column holding each row's background colour;
            ' SettaColore creates it if needed and fills it with ARGB values.
            grvHlbc.AddColumnBackColor("backcolor_row")

            Call NTSScriptExec("InitControls", Me, Nothing)
        Catch objExc As Exception
            Dim strErr As String = CLN__STD.GestError(objExc, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

        Call InitControlsBeginEndInit(Me, True)
    End Sub

    ''' <summary>
    ''' Startup order: controls first, then the barcode options, the control rules and defaults,
    ''' then the idle mode state (mode 0, barcode hidden), and finally Ricerca. Any exception is
    ''' logged and the cursor is always reset.
    ''' </summary>
    Public Overridable Sub FRMVEHLBC_Load(ByVal sender As Object, ByVal e As EventArgs) _
            Handles MyBase.Load

        Try
            Call InitControls()

            ' Both barcode options are read from company settings with a default of "0", so they
            ' stay off unless they have been configured.
            oCleDocu.bBarcodeConQta = CBool(oMenu.GetSettingBusDitt(DittaCorrente, "Bsveboll", "Opzioni", ".", "BarcodeConQta", "0", " ", "0"))
            oCleDocu.bBarcodeDerogaQta = CBool(oMenu.GetSettingBusDitt(DittaCorrente, "Bsveboll", "Opzioni", ".", "BarcodeDerogaQta", "0", " ", "0"))

            Call GctlSetRoules()
            Call GctlApplicaDefaultValue(False)

            pnButton.Enabled = True
            pnGrid.Enabled = True
            lbTipo.Visible = False
            edBarcode.Visible = False
            cmdTermina.Visible = False
            oCleDocu.nHlbcTipoOperaz = 0
            ' Turns off the focused-row highlight so the status background colours stay visible on
            ' the current row.
            grvHlbc.OptionsSelection.EnableAppearanceFocusedRow = False

            Call Ricerca()

        Catch objExc As Exception
            Dim strErr As String = CLN__STD.GestError(objExc, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        Finally
            Me.Cursor = Cursors.Default
        End Try
        Return

    End Sub

    ''' <summary>
    ''' Ctrl+K with neither Alt nor Shift runs the terminal import, just as the button does.
    ''' </summary>
    Public Overridable Sub FRMVEHLBC_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) _
        Handles MyBase.KeyDown

        Try
            If e.KeyCode = Keys.K And e.Control = True And e.Alt = False And e.Shift = False Then
                Call cmdTerminale_Click(cmdTerminale, Nothing)

            End If
        Catch objExc As Exception
            Dim strErr As String = CLN__STD.GestError(objExc, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads SELDOC from scratch. It copies the caller's parameters into the entity's filter
    ''' fields, asks the entity for the data and binds it. If the load fails, the form closes.
    ''' </summary>
    Public Overridable Sub Ricerca()
        Try
            Dim drFound As DataRow
            dsHlbc.Clear()
            Me.Cursor = Cursors.WaitCursor

            ' The mapping is field by field: nAnno feeds the pagamento filter and nEscomp the
            ' destinazione filter. SettaColore compares each row against the same two values.
            oCleDocu.nHlbcCodpaga = oParam.nAnno
            oCleDocu.nHlbcCoddest = oParam.nEscomp
            oCleDocu.lHlbcConto = oParam.lContoCF
            oCleDocu.nHlbcValuta = oParam.nValuta
            oCleDocu.strHlbcTipork = oParam.strTipo
            oCleDocu.strHlbcScorpo = oParam.strAlfpar

            If Not oCleDocu.HlbcGetData(oParam.strDescr, dsHlbc) Then
                Me.Close()
                Exit Sub
            End If
            dcHlbc.DataSource = dsHlbc.Tables("SELDOC")
            ' Accepting here makes every loaded row Unchanged; SettaColore relies on RowState to
            ' tell untouched rows from edited ones.
            dsHlbc.AcceptChanges()
            grHlbc.DataSource = dcHlbc

            ' Sets the initial status and colour for every row before the user sees the grid.
            For Each drFound In dsHlbc.Tables("SELDOC").Rows
                Call SettaColore(drFound)
            Next

            grHlbc.Refresh()
            grHlbc.Refresh()
            ' Focus moves to the grid only when there is at least one row.
            If grvHlbc.RowCount > 0 Then grHlbc.Focus()
        Catch objExc As Exception
            Dim strErr As String = CLN__STD.GestError(objExc, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Saves the pending edit first and stops if that fails. It then drops every row that is not
    ''' being fulfilled and hands the remaining table to the caller before closing.
    ''' </summary>
    Public Overridable Sub cmdConferma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles cmdConferma.Click

        Dim drFound() As DataRow = Nothing
        Dim intNrec As Integer = 0
        Try
            If Not Salva() Then Exit Sub
            Me.Cursor = Cursors.WaitCursor

            ' A row is kept if xx_quadaeva > 0, or if it is below xx_qtares with the flag "S".
            ' Example: quadaeva 0, qtares 5, flag "S" is kept because 0 < 5. The same row with
            ' flag "C" is deleted.
            drFound = dsHlbc.Tables("SELDOC").Select("NOT (xx_quadaeva > 0 OR (xx_quadaeva < xx_qtares AND xx_flevasdaeva = 'S'))")
            For intNrec = 0 To drFound.Length - 1
                drFound(intNrec).Delete()
            Next
            ' Accepting after Delete removes the deleted rows for good, so the table passed on
            ' holds only the kept rows.
            dsHlbc.Tables("SELDOC").AcceptChanges()
            oParam.oParam = dsHlbc.Tables("SELDOC")
            Me.Close()
        Catch objExc As Exception
            Dim strErr As String = CLN__STD.GestError(objExc, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Public Overridable Sub cmdAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles cmdAnnulla.Click

        ' Nothing in oParam.oParam tells the caller that the user cancelled.
        oParam.oParam = Nothing
        Me.Close()
    End Sub

    ''' <summary>
    ''' Only rows with no order number can be removed. The deletion is then saved straight away
    ''' through the entity.
    ''' </summary>
    Public Overridable Sub cmdCancellaRiga_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles cmdCancellaRiga.Click

        Try

            ' Commits any pending cell edit before the current row is read.
            ValidaLastControl()
            If grvHlbc.RowCount = 0 Then
                oApp.MsgBoxErr(oApp.Tr(Me, 128710606982812500, "Nessuna riga da cancellare"))
                Exit Sub
            End If

            If grvHlbc.NTSGetCurrentDataRow Is Nothing Then
                oApp.MsgBoxErr(oApp.Tr(Me, 128775259310308000, "Posizionarsi sulla riga da cancellare"))
                Exit Sub
            End If

            ' A row with order number 0 is not linked to an order; any other value blocks the
            ' deletion.
            If CLN__STD.NTSCInt(grvHlbc.NTSGetCurrentDataRow("mo_numord")) <> 0 Then
                oApp.MsgBoxErr(oApp.Tr(Me, 128710607461250000, "Possono essere cancellate solo righe senza riferimento all'ordine"))
                Exit Sub
            End If

            If Not grvHlbc.NTSDeleteRigaCorrente(dcHlbc, True, Nothing) Then
                Exit Sub
            End If

            ' Salvataggio record
            Call oCleDocu.HlbcSalva(True)

        Catch objExc As Exception
            Dim strErr As String = CLN__STD.GestError(objExc, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Imports rows from a terminal file. It reads the terminal settings, optionally asks for the
    ''' file, optionally deletes it and runs the transfer command, marks preferred orders, and then
    ''' lets the entity import the file into SELDOC.
    ''' </summary>
    Public Overridable Sub cmdTerminale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles cmdTerminale.Click

        Dim strFilePath As String = ""
        Dim strFileName As String = ""
        Dim drFound1() As DataRow = Nothing
        Dim drFound2 As DataRow
        Dim drFound3 As DataRow
        Dim nRec As Integer = 0

        Dim oParZtest As CLE__PATB
        Try
            Me.Cursor = Cursors.WaitCursor

            ' If the terminal settings cannot be read, the method stops here.
            If Not oCleDocu.TerminaleLeggiCheck("BSVEBOLL") Then
                Exit Sub
            End If
            oCleDocu.SeparatePathAndFileName(oCleDocu.strTermFileName, strFilePath, strFileName)

            ' A file name starting with "?" means the user picks the file. The rest of the name is
            ' the suggested default, and the configured folder is the start directory.
            If Strings.Left(strFileName, 1) = "?" Then
                Dim ofdFileDialog As New SytaVan.NTSOpenFileDialog

                ofdFileDialog.Multiselect = False
                ofdFileDialog.ShowHelp = False
                ofdFileDialog.Title = oApp.Tr(Me, 128571256152187500, "File da acquisire")
                ofdFileDialog.DefaultExt = "TXT"
                ofdFileDialog.Filter = "File di testo (*.txt)|*.txt|Tutti i file (*.*)|*.*"
                ofdFileDialog.InitialDirectory = strFilePath
                ofdFileDialog.FileName = Mid(strFileName, 2)

                ofdFileDialog.oMenu = oMenu

                ' Cancelling the dialog ends the import; the Finally block still resets the
                ' cursor.
                If ofdFileDialog.ShowDialog = Windows.Forms.DialogResult.Cancel Then Return

                If ofdFileDialog.FileName <> "" Then oCleDocu.strTermFileName = ofdFileDialog.FileName

            End If

            ' When a transfer command is configured, the old file is deleted first. This makes
            ' sure the import reads only what the command writes now, and any delete error stops
            ' the import.
            If oCleDocu.bTermExecute Then
                Try
                    System.IO.File.Delete(oCleDocu.strTermFileName)
                Catch exDel As Exception
                    oApp.MsgBoxErr(oApp.Tr(Me, 128571303239218750, "Impossibile cancellare il file '|" & oCleDocu.strTermFileName & "|' prima della acquisizione. Errore: ") & vbCrLf & exDel.Message)
                    Exit Sub
                End Try

                ' Shell Dei dati col terminale trasferiti
                If oCleDocu.strTermCommand.Trim <> "" Then
                    Try
                        Dim myProcess As New System.Diagnostics.Process
                        If oCleDocu.bTermSilent Then
                            myProcess.StartInfo.WindowStyle = System.Diagnostics.ProcessWindowStyle.Hidden
                        End If
                        myProcess.StartInfo.FileName = oCleDocu.strTermCommand
                        myProcess.StartInfo.UseShellExecute = True
                        myProcess.Start()
                        ' Waits for the command to finish, so the file is complete before it is
                        ' imported.
                        myProcess.WaitForExit()
                    Catch exDel As Exception
                        oApp.MsgBoxErr(oApp.Tr(Me, 128571304353281250, "Errore durante l'esecuzione della Shell '|" & oCleDocu.strTermCommand & "|'. Errore: ") & vbCrLf & exDel.Message)
                        Exit Sub
                    End Try
                End If

            End If
            ' Lets the user pick order headers in a zoom and sets xx_prefer = 1 on every SELDOC
            ' row of those orders.
            If oCleDocu.bHlbcSelezionaOrdiniPreferenziali Then
                oParZtest = New CLE__PATB

                oParZtest.strDescr = oCleDocu.HlbcGetWhereHltd()
                oParZtest.nTipologia = 1
                NTSZOOM.ZoomStrIn("ZOOMTESTORD", DittaCorrente, oParZtest)

                If Not oParZtest.oParam Is Nothing Then
                    If DirectCast(oParZtest.oParam, DataTable).Rows.Count > 0 Then
                        For Each drFound2 In DirectCast(oParZtest.oParam, DataTable).Rows
                            ' Matches on type, year, series and number. The string keys are quoted
                            ' with CStrSQL, while year and number are inserted as plain text.
                            drFound1 = dsHlbc.Tables("SELDOC").Select("mo_tipork = " & CLN__STD.CStrSQL(drFound2("td_tipork").ToString) _
                                                                      & " AND mo_anno = " & drFound2("td_anno").ToString _
                                                                      & " AND mo_serie = " & CLN__STD.CStrSQL(drFound2("td_serie").ToString) _
                                                                      & " AND mo_numord = " & drFound2("td_numord").ToString)
                            For nRec = 0 To drFound1.Length - 1
                                drFound1(nRec)("xx_prefer") = 1
                            Next
                        Next
                    End If
                End If

                ' Accepting keeps the preference marks from counting as pending user edits.
                dsHlbc.Tables("SELDOC").AcceptChanges()
            End If

            Me.Cursor = Cursors.WaitCursor
            ' The grid is detached while the import rewrites SELDOC and reattached afterwards,
            ' also when the import fails (the rows are still there).
            grHlbc.DataSource = Nothing

            ' The True argument is passed straight to the entity's import routine.
            If Not oCleDocu.TerminaleLeggiImportaFile(True) Then
                grHlbc.DataSource = dcHlbc
                Exit Sub
            End If

            grHlbc.DataSource = dcHlbc

            ' The imported rows get their status and colour recomputed after the grid is
            ' reattached.
            For Each drFound3 In dsHlbc.Tables("SELDOC").Rows
                Call SettaColore(drFound3)
            Next

            grHlbc.Refresh()
            grHlbc.Refresh()

            ' When configured, the import log opens in Notepad after a successful import.
            If oCleDocu.bTermShowLogErr Then
                Call NTSProcessStart("notepad", oCleDocu.LogFileName)
            End If
        Catch objExc As Exception
            Dim strErr As String = CLN__STD.GestError(objExc, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Enters scan-insert mode (1). Buttons and grid are locked so that only the barcode field and
    ''' the stop button can be used until cmdTermina resets the mode.
    ''' </summary>
    Public Overridable Sub cmdStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles cmdStart.Click

        Try

            pnButton.Enabled = False
            pnGrid.Enabled = False
            lbTipo.Visible = True
            lbTipo.ForeColor = Color.Blue
            lbTipo.Text = oApp.Tr(Me, 128710681492806156, "Modalità ACQUISIZIONE")
            edBarcode.Visible = True
            cmdTermina.Visible = True
            oCleDocu.nHlbcTipoOperaz = 1
            edBarcode.Focus()

        Catch objExc As Exception
            Dim strErr As String = CLN__STD.GestError(objExc, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    ''' <summary>
    ''' Enters scan-delete mode (2) with the same locked layout as insert mode; the red label tells
    ''' the two modes apart.
    ''' </summary>
    Public Overridable Sub cmdStartdelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles cmdStartdelete.Click

        Try

            pnButton.Enabled = False
            pnGrid.Enabled = False
            lbTipo.Visible = True
            lbTipo.ForeColor = Color.Red
            lbTipo.Text = oApp.Tr(Me, 128710681322493656, "Modalità CANCELLAZIONE")
            edBarcode.Visible = True
            cmdTermina.Visible = True
            oCleDocu.nHlbcTipoOperaz = 2
            edBarcode.Focus()

        Catch objExc As Exception
            Dim strErr As String = CLN__STD.GestError(objExc, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Leaves either scan mode: it restores the idle state that Load also sets and returns the
    ''' entity to mode 0.
    ''' </summary>
    Public Overridable Sub cmdTermina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles cmdTermina.Click

        Try
            pnButton.Enabled = True
            pnGrid.Enabled = True
            lbTipo.Visible = False
            edBarcode.Visible = False
            cmdTermina.Visible = False
            oCleDocu.nHlbcTipoOperaz = 0
        Catch objExc As Exception
            Dim strErr As String = CLN__STD.GestError(objExc, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
    ''' <summary>
    ''' Opens a child selection form with both numeric parameters set to 0. A non-zero dPar2
    ''' afterwards is passed, as an integer with bPar1, to the entity's barcode row check, and every
    ''' row is then recoloured.
    ''' </summary>
    Public Overridable Sub cmdDaLista_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles cmdDaLista.Click
        Dim oParZoom As New CLE__CLDP
        Dim drTestate As DataRow
        Try

            oParZoom.dPar1 = 0
            oParZoom.dPar2 = 0
            Call oMenu.RunChild("SytaVan", "FRMMGSELI", "", DittaCorrente, "", "BNMGDOCU", oParZoom, "", True, True)
            If oParZoom.dPar2 <> 0 Then
                Call oCleDocu.ControllaRigheBarcode(CLN__STD.NTSCInt(oParZoom.dPar2), oParZoom.bPar1)
            End If

            For Each drTestate In dsHlbc.Tables("SELDOC").Rows
                Call SettaColore(drTestate)
            Next

            grHlbc.Refresh()
            grHlbc.Refresh()
        Catch objExc As Exception
            Dim strErr As String = CLN__STD.GestError(objExc, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Explains the row colours set by SettaColore.
    ''' </summary>
    Public Overridable Sub cmdNote_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles cmdNote.Click
        Try
            oApp.MsgBoxInfo(oApp.Tr(Me, 129400704463183594, "VERDE : quantità residua uguale a quantità da evadere" & vbCrLf & _
                                                            "GIALLO: quantità totale dell'ordine maggiore di quantità già evasa più quantità da evadere" & vbCrLf & _
                                                            "ROSSO: riga non collegata ad ordini/impegni" & vbCrLf & _
                                                            "VIOLA  : quantità da evadere minore della quantità residua e flag 'EVASO' spuntato" & vbCrLf & _
                                                            "GRIGIO: codice pagamento e/o destinazione diversa 1 diversi da quelli del documento che si sta inserendo/modificando"))


        Catch objExc As Exception
            Dim strErr As String = CLN__STD.GestError(objExc, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub


    ''' <summary>
    ''' Cancels the grid's row commit whenever Salva fails, so the user stays on the row with the
    ''' invalid values.
    ''' </summary>
    Public Overridable Sub grvHlbc_NTSBeforeRowUpdate(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowAllowEventArgs) Handles grvHlbc.NTSBeforeRowUpdate
        Try


            If Not Salva() Then
                e.Allow = False
            End If

        Catch objExc As Exception
            Dim strErr As String = CLN__STD.GestError(objExc, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Validates the last edited control and the control rules, then asks the entity to save. It
    ''' returns False on a failed check, a failed save or an exception. The current row is
    ''' recoloured and the grid refreshed in every case.
    ''' </summary>
    Public Overridable Function Salva() As Boolean
        Try
            ValidaLastControl()
            If Not GctlControllaOutNotEqual() Then
                Return False
            End If

            If Not oCleDocu.HlbcSalva(False) Then
                Salva = False
                Exit Function
            End If

            Salva = True

        Catch objExc As Exception
            Dim strErr As String = CLN__STD.GestError(objExc, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            SettaColore(grvHlbc.NTSGetCurrentDataRow())
            grHlbc.Refresh()
            grHlbc.Refresh()
        End Try
    End Function

    ''' <summary>
    ''' Works out xx_status by checking five conditions in order. Each later match overwrites an
    ''' earlier one, so the last matching condition wins. Example: qtares 10, quadaeva 10, quant 20,
    ''' quaeva 5 first gives "1". Then 20 &gt; 10+5 and 15 &gt; 0 gives "2", and with a linked
    ''' order, no flag and matching codes the row stays "2", which is yellow.
    ''' </summary>
    Public Overridable Function SettaColore(ByRef dtrIn As DataRow) As Boolean
        Dim bPassaggio As Boolean

        Try
            ' A null row, as when the grid has no current row, counts as handled.
            If dtrIn Is Nothing Then Return True

            ' Starts from the evadibile state, which is kept when no condition below matches.
            dtrIn("xx_status") = "N"
            If CLN__STD.NTSCDec(dtrIn("xx_qtares")) = CLN__STD.NTSCDec(dtrIn("xx_quadaeva")) Then 'STATUS 1 VERDE
                dtrIn("xx_status") = "1"
            End If

            If CLN__STD.NTSCDec(dtrIn("mo_quant")) > CLN__STD.NTSCDec(dtrIn("xx_quadaeva")) + CLN__STD.NTSCDec(dtrIn("mo_quaeva")) _
                                And CLN__STD.NTSCDec(dtrIn("mo_quaeva")) + CLN__STD.NTSCDec(dtrIn("xx_quadaeva")) > 0 Then  'GIALLO STATUS2 
                dtrIn("xx_status") = "2"
            End If

            If CLN__STD.NTSCInt(dtrIn("mo_numord")) = 0 Then ' ROSSO NON ESSITE ORIGINE
                dtrIn("xx_status") = "3"
            End If

            If CLN__STD.NTSCDec(dtrIn("xx_quadaeva")) < CLN__STD.NTSCDec(dtrIn("xx_qtares")) _
                    And dtrIn("xx_flevasdaeva").ToString = "S" Then ' VIOLA STATUS4
                dtrIn("xx_status") = "4"
            End If

            ' Status 5 wins over everything else: a row whose payment or destination code differs
            ' from the caller's values turns grey, whatever its quantities.
            If CLN__STD.NTSCInt(dtrIn("xx_codpaga")) <> oParam.nAnno _
                    Or CLN__STD.NTSCInt(dtrIn("xx_coddest")) <> oParam.nEscomp Then
                dtrIn("xx_status") = "5"
            End If

            ' The colour column is created on first use, because the table is loaded without it.
            If Not dtrIn.Table.Columns.Contains("backcolor_row") Then dtrIn.Table.Columns.Add("backcolor_row", GetType(Int32))
            ' Records whether the row was untouched before the colour was written, and saves the
            ' entity's change flag so that colouring does not count as a user change.
            bPassaggio = dtrIn.RowState = DataRowState.Unchanged
            Dim bChanged As Boolean = oCleDocu.bHlbcHasChanges

            ' Stays -1 only if xx_status holds a code outside N and 1 to 5.
            dtrIn("backcolor_row") = -1
            Select Case CLN__STD.NTSCStr(dtrIn("xx_status"))
                Case "N"
                    dtrIn("backcolor_row") = System.Drawing.Color.White.ToArgb
                Case "1"
                    dtrIn("backcolor_row") = System.Drawing.Color.FromArgb(136, 255, 136).ToArgb
                Case "2"
                    dtrIn("backcolor_row") = System.Drawing.Color.FromArgb(255, 255, 136).ToArgb
                Case "3"
                    dtrIn("backcolor_row") = System.Drawing.Color.FromArgb(255, 136, 136).ToArgb
                Case "4"
                    dtrIn("backcolor_row") = System.Drawing.Color.FromArgb(136, 136, 255).ToArgb
                Case "5"
                    dtrIn("backcolor_row") = System.Drawing.Color.FromArgb(192, 192, 192).ToArgb

            End Select
            If bPassaggio Then dtrIn.AcceptChanges()
            ' Restores the entity's change flag to its value from before the colour was written.
            oCleDocu.bHlbcHasChanges = bChanged
            dtrIn.AcceptChanges()
            Return True
        Catch obj As Exception
            Dim strErr As String = CLN__STD.GestError(obj, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Function
    ''' <summary>
    ''' Handles one scan. XINSEX and XCANCX switch to insert or delete mode. Any other text goes to
    ''' the entity, in upper case, and the grid is repositioned on the affected row.
    ''' </summary>
    Public Overridable Sub edBarcode_Validated(ByVal sender As Object, ByVal e As EventArgs) _
        Handles edBarcode.Validated
        Dim dtr As DataRow = Nothing
        Dim intIdx As Integer = 0
        Dim blnFound As Boolean = False
        Try

            If edBarcode.Text.Trim = "" Then Exit Sub
            Dim strBarcode As String = edBarcode.Text.ToUpper
            If strBarcode = "XINSEX" Then
                Call cmdStart_Click(cmdStart, Nothing)
            ElseIf strBarcode = "XCANCX" Then
                Call cmdStartdelete_Click(cmdStartdelete, Nothing)
            Else
                ' The entity handles the code according to the current mode. It may return in dtr
                ' the row it inserted or updated.
                oCleDocu.HlbcProcessBarcode(edBarcode.Text.ToUpper, dtr)
                If dsHlbc.Tables("SELDOC").Rows.Count > 0 Then
                    If Not dtr Is Nothing Then ' Inserita riga nel documento
                        For intIdx = 0 To grvHlbc.RowCount - 1
                            ' A row is the same when article, phase, order type, year, series,
                            ' number and row all match. The first such position becomes current.
                            If DirectCast(dcHlbc.Item(intIdx), DataRowView).Row("mo_codart").ToString = dtr("mo_codart").ToString _
                                    And CLN__STD.NTSCInt(DirectCast(dcHlbc.Item(intIdx), DataRowView).Row("mo_fase")) = CLN__STD.NTSCInt(dtr("mo_fase")) _
                                    And DirectCast(dcHlbc.Item(intIdx), DataRowView).Row("mo_tipork").ToString = dtr("mo_tipork").ToString _
                                    And CLN__STD.NTSCInt(DirectCast(dcHlbc.Item(intIdx), DataRowView).Row("mo_anno")) = CLN__STD.NTSCInt(dtr("mo_anno")) _
                                    And DirectCast(dcHlbc.Item(intIdx), DataRowView).Row("mo_serie").ToString = dtr("mo_serie").ToString _
                                    And CLN__STD.NTSCInt(DirectCast(dcHlbc.Item(intIdx), DataRowView).Row("mo_numord")) = CLN__STD.NTSCInt(dtr("mo_numord")) _
                                    And CLN__STD.NTSCInt(DirectCast(dcHlbc.Item(intIdx), DataRowView).Row("mo_riga")) = CLN__STD.NTSCInt(dtr("mo_riga")) Then
                                dcHlbc.Position = intIdx
                                blnFound = True
                                Exit For
                            End If
                        Next
                        ' When no row matches, or no row came back, the grid goes back to the
                        ' first row.
                        If Not blnFound Then dcHlbc.Position = 0
                    Else
                        dcHlbc.Position = 0
                    End If
                End If
            End If

            ' Focus goes back to the barcode field so that scanning can go on without a click, and
            ' all rows are recoloured because the entity may have changed any of them.
            edBarcode.Focus()
            Dim dr As DataRow
            For Each dr In dsHlbc.Tables("SELDOC").Rows
                Call SettaColore(dr)
            Next

            grHlbc.Refresh()
            grHlbc.Refresh()

        Catch objExc As Exception
            Dim strErr As String = CLN__STD.GestError(objExc, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            ' The field is cleared even after an error, so the next scan starts empty.
            If edBarcode.Text <> "" Then edBarcode.Text = ""
        End Try
    End Sub
End Class
