' Edits the lot and serial number of each article row in the TTARTICO table, which the document
' entity loads and saves. Init creates that entity, and it must run before Load. Load reads the
' company and option flags, then calls InitControls and Apri. Every change goes through Salva,
' which asks whether to keep the focused grid row and then saves it or restores it. The lot
' buttons can split one row into several rows with DividiRiga. On closing, Salva and then
' TestClosing run, unless Annulla has set bPar5.
Imports SytaVan.CLN__STD
Imports SytaVan.CLE__STD
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports SytaVan.CLE__CLDP
Imports System.Drawing

Partial Public Class FRMDBLOMA

    Inherits SytaVan.FRM__CHIL

#Region " Dichiarazioni"
    ''' <summary>
    ''' Entity that owns the TTARTICO data. Its RemoteEvent is routed to GestisciEventiEntity,
    ''' except while a picker form holds the entity.
    ''' </summary>
    Public oCleDocu As CLEMGDOCU

    ''' <summary>
    ''' Caller's parameter object. dPar1 and bPar1 are read in Init, and bPar5 is set by
    ''' cmdAnnulla_Click to skip saving and checks on close.
    ''' </summary>
    Public oCallParams As CLE__CLDP
    ''' <summary>
    ''' Set by the caller. The value "BSDBAVE2" hides the lot and serial buttons and makes the
    ''' article zoom open the picker form instead of the article lookup.
    ''' </summary>
    Public strChiamante As String

    ''' <summary>
    ''' Filled by LomaApri in Apri, and disposed together with dcLoma in FormClosed.
    ''' </summary>
    Public dsLoma As New DataSet
    Public dcLoma As New BindingSource
    Public dttLoma As DataTable = Nothing
    Public dtrLoma() As DataRow = Nothing
#End Region

#Region " Init & Activation"
    ''' <summary>
    ''' Sets the working company to Ditta, or to the application default when Ditta is empty. It
    ''' then builds the controls and creates the entity from the BNMGDOCU library. It returns False
    ''' if the library cannot be loaded or the entity Init fails, and the form should not be shown
    ''' in that case.
    ''' </summary>
    Public Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "", Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean

        Dim oError As Object
        Dim strError As String
        Dim oObject As Object

        oMenu = Menu
        oApp = oMenu.App
        oCallParams = Param

        If Not Ditta = "" Then
            DittaCorrente = Ditta
        Else
            DittaCorrente = oApp.Ditta
        End If

        GctlTipoDoc = ""

        InitializeComponent()
        ' Fixes the designer size as the minimum, so resizing can only grow the form.
        Me.MinimumSize = Me.Size
        strError = ""

        oError = Nothing
        oObject = Nothing
        If CLN__STD.NTSIstanziaDll(oApp.ServerDir, oApp.NetDir, "BNMGDOCU", "BEMGDOCU", oObject, strError) = False Then
            oApp.MsgBoxErr(oApp.Tr(Me, 128877106033806429, "ERRORE in fase di creazione Entity:" & vbCrLf & strError))
            Return False
        End If

        oCleDocu = oObject
        ' Remoting decides whether the entity runs on a remote server. It also fills the server
        ' and port that are passed to the entity Init.
        bRemoting = Menu.Remoting("BNMGDOCU", strRemoteServer, strRemotePort)
        AddHandler oCleDocu.RemoteEvent, AddressOf GestisciEventiEntity
        If oCleDocu.Init(oApp, oScript, oMenu.oCleComm, , bRemoting, strRemoteServer, strRemotePort) = False Then Return False

        ' Both values are copied onto the entity before Load runs. bModificaMateriali then chooses
        ' between the two layouts in Apri and whether TestClosing checks anything.
        oCleDocu.lIITTartico = CLN__STD.NTSCInt(oCallParams.dPar1)
        oCleDocu.bModificaMateriali = oCallParams.bPar1

        Return True

    End Function

    ''' <summary>
    ''' Sets caption, length, format and check values for each grid column. Errors are logged, and
    ''' the begin and end calls around them still pair up.
    ''' </summary>
    Public Overridable Sub InitControls()

        Dim oError As Object
        Dim strError As String

        InitControlsBeginEndInit(Me, False)

        Try
            grvLoma.NTSSetParam(oMenu, oApp.Tr(Me, 130086828454585675, "Lotti matricole"))

            ar_codart.NTSSetParamSTR(oMenu, oApp.Tr(Me, 128883202580109794, "Articolo"), CodartMaxLen, False)
            ar_descr.NTSSetParamSTR(oMenu, oApp.Tr(Me, 128883202580266047, "Descrizione"), 40, False)
            ar_scomin.NTSSetParamNUM(oMenu, oApp.Tr(Me, 128883202580422300, "Quant."), "#,##0.00", 15)
            ' bLottoNew is read in Load before this method runs. It sets the lot column length to
            ' 9 when False and to 50 when True.
            If oCleDocu.bLottoNew = False Then
                xx_lottox.NTSSetParamSTR(oMenu, oApp.Tr(Me, 128883202580578553, "Lotto"), 9, True)
            Else
                xx_lottox.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129524541334779079, "Lotto"), 50, True)
            End If
            ar_desint.NTSSetParamSTR(oMenu, oApp.Tr(Me, 128883202580734806, "Matricola"), 40, True)
            ' Check columns store "S" when ticked and "N" when not. Later code compares against
            ' these letters.
            ar_inesaur.NTSSetParamCHK(oMenu, oApp.Tr(Me, 128883202580891059, "Rich. lotto"), "S", "N")
            ar_ripriord.NTSSetParamCHK(oMenu, oApp.Tr(Me, 128883202581047312, "Rich.Matr."), "S", "N")
            ar_codvar1.NTSSetParamSTR(oMenu, oApp.Tr(Me, 128883202581203565, "Riga Scarico"), 8, False)
            ar_codvar2.NTSSetParamSTR(oMenu, oApp.Tr(Me, 128883202581359818, "Riga"), 8, False)
            ar_sublotto.NTSSetParamNUM(oMenu, oApp.Tr(Me, 128883202581516071, "Magazzino"), "#,##0.00", 15)
            ar_codvar3.NTSSetParamSTR(oMenu, oApp.Tr(Me, 128883202581672324, "Fase"), 4, False)
            ar_formula.NTSSetParamSTR(oMenu, oApp.Tr(Me, 128883202581828577, "Descr. fase"), 0, True)
            ar_scomax.NTSSetParamNUM(oMenu, oApp.Tr(Me, 128883202581984830, "Qta Scart."), "#,##0.00", 15)
            ' This column stores "G" or "T", and Apri compares the first row's value with "G".
            ar_perragg.NTSSetParamCHK(oMenu, oApp.Tr(Me, 128883202582141083, "Scarico Prod"), "G", "T")
            ar_scosic.NTSSetParamNUM(oMenu, oApp.Tr(Me, 128883202582297336, "Riga cambiata"), "#,##0.00", 15)
            ar_ubicaz.NTSSetParamSTR(oMenu, oApp.Tr(Me, 130993942862098772, "Ubicazione"), 18, True)
            ar_ubicaz.NTSSetParamZoom("ZOOMUBICAZ")

            ' Users cannot add or delete rows by hand. Methods that split rows turn insertion on
            ' only for their own saves.
            grvLoma.NTSAllowInsert = False
            grvLoma.NTSAllowDelete = False

            NTSScriptExec("InitControls", Me, Nothing)

        Catch ex As Exception

            strError = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try

        InitControlsBeginEndInit(Me, True)

    End Sub

    ''' <summary>
    ''' Loads TTARTICO through the entity and binds it to the grid, closing the form if loading
    ''' fails. It also lays out the controls for one of two modes. It is called again after lot
    ''' assignment to reload the data.
    ''' </summary>
    Public Overridable Sub Apri()
        Dim strError As String = ""
        Try
            If oCleDocu.LomaApri(DittaCorrente, dsLoma) = False Then Me.Close() : Exit Sub
            ' Clearing the data source before setting it again forces the binding to pick up the
            ' newly loaded table on a reload.
            dcLoma.DataSource = Nothing
            dcLoma.DataSource = dsLoma.Tables("TTARTICO")
            grLoma.DataSource = dcLoma
            ' In materials mode the article, phase and quantity columns can be edited, and the lot
            ' and serial columns and buttons are hidden. In the other mode only lot and serial can
            ' be edited.
            If oCleDocu.bModificaMateriali Then
                GctlSetVisEnab(ar_codart, False)
                GctlSetVisEnab(ar_codvar3, False)
                GctlSetVisEnab(ar_scomin, False)
                GctlSetVisEnab(ar_scomax, False)
                cmdLotti.Visible = False
                cmdSpezzaLotto.Visible = False
                cmdMatricole.Visible = False
                ar_inesaur.Visible = False
                ar_ripriord.Visible = False
                xx_lottox.Visible = False
                ar_desint.Visible = False
                ar_codvar2.Visible = False
                Me.Text = oApp.Tr(Me, 130086829758023175, "Modifica scarichi")
            Else
                cmdZoom.Visible = False
                ar_codart.Enabled = False
                ar_codvar3.Visible = False
                ar_scomin.Enabled = False
                ar_scomax.Enabled = False
                If strChiamante = "BSDBAVE2" Then
                    cmdLotti.Visible = False
                    cmdSpezzaLotto.Visible = False
                    cmdMatricole.Visible = False
                Else
                    cmdLotti.Visible = True
                    ' The split-lot button appears only if the table has rows and the first row's
                    ' ar_perragg is "G". With no rows the check short-circuits before Rows(0) is
                    ' read.
                    If Not dsLoma.Tables("TTARTICO").Rows.Count <= 0 AndAlso CLN__STD.NTSCStr(dsLoma.Tables("TTARTICO").Rows(0).Item("ar_perragg")) = "G" Then
                        GctlSetVisEnab(cmdSpezzaLotto, True)
                    Else
                        cmdSpezzaLotto.Visible = False
                    End If
                    cmdMatricole.Visible = True
                End If
                GctlSetVisEnab(ar_inesaur, True)
                GctlSetVisEnab(ar_ripriord, True)
                GctlSetVisEnab(xx_lottox, True)
                GctlSetVisEnab(ar_desint, True)
            End If
            GctlSetRoules()
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            strError = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub


#End Region
    ''' <summary>
    ''' Returns True when nothing needs saving, when the row was saved, or when changes were
    ''' discarded. It returns False on cancel or on a failed check or save. An exception is logged,
    ''' and the function then falls through and returns False.
    ''' </summary>
    Public Overridable Function Salva() As Boolean

        Dim strError As String
        Dim nAnswer As System.Windows.Forms.DialogResult

        Try
            ' Commits the value still being edited in the active control, so that the check for
            ' changes sees it.
            ValidaLastControl()

            ' Asks the user about the current row when LomaRecordIsChanged reports changes, and
            ' returns Yes, No or Cancel.
            nAnswer = grvLoma.NTSSalvaRigaCorrente(dcLoma, oCleDocu.LomaRecordIsChanged, False)

            Select Case nAnswer
                Case DialogResult.Yes
                    If GctlControllaOutNotEqual() = False Then Return False
                    If Not oCleDocu.LomaSalva(False) Then Return False
                Case DialogResult.No
                    ' Discarding restores the row at the current binding position under the active
                    ' filter, so the grid shows the stored values again.
                    oCleDocu.LomaRipristina(dcLoma.Position, dcLoma.Filter)
                Case DialogResult.Cancel
                    Return False
            End Select

            Return True

        Catch ex As Exception
            strError = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Function

    ''' <summary>
    ''' The order matters. bLottoNew must be known before InitControls sizes the lot column, and
    ''' Apri needs the controls configured first.
    ''' </summary>
    Public Overridable Sub FRMDBLOMA_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dttAnadita As New DataTable
        Dim strError As String
        Try
            oMenu.ValCodiceDb(DittaCorrente, DittaCorrente, "ANADITAC", "S", "", dttAnadita, "", "", "")
            ' Company record flag ac_lotti2 equal to "S" turns on the longer lot format. If no
            ' company row is found, bLottoNew keeps its previous value.
            If dttAnadita.Rows.Count > 0 Then oCleDocu.bLottoNew = IIf(CLN__STD.NTSCStr(dttAnadita.Rows(0).Item("ac_lotti2")) = "S", True, False)
            dttAnadita.Clear()
            ' Reads the LottoUnivoco business option with a default of "0". DividiRiga turns it
            ' off for a while.
            oCleDocu.bLottoUnivoco = oMenu.GetSettingBus("OPZIONI", ".", ".", "LottoUnivoco", "0", " ", "0")
            InitControls()
            Apri()
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            strError = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            dttAnadita.Clear()
        End Try
    End Sub

    Public Overridable Sub FRMDBLOMA_ActivatedFirst(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ActivatedFirst
        Try
            grvLoma.FocusedColumn = xx_lottox
        Catch ex As Exception
            Dim strError As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub FRMDBLOMA_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            dcLoma.Dispose()
            dsLoma.Dispose()
        Catch ex As Exception

        End Try
    End Sub

    Public Overridable Sub FRMDBLOMA_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim strError As String
        Try
            ' bPar5 is set only by Annulla, and then the form closes with no save prompt and no
            ' lot or serial check.
            If oCallParams.bPar5 Then Exit Sub
            ' Both checks run even when the first one fails. Either one can stop the form from
            ' closing.
            If Not Salva() Then e.Cancel = True
            If Not TestClosing() Then e.Cancel = True
        Catch ex As Exception
            strError = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub


    ''' <summary>
    ''' Every row commit in the grid goes through Salva. A refusal or failure keeps the user on the
    ''' row.
    ''' </summary>
    Public Overridable Sub grvLoma_NTSBeforeRowUpdate(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowAllowEventArgs) Handles grvLoma.NTSBeforeRowUpdate
        Try
            If Not Salva() Then e.Allow = False
        Catch ex As Exception
            Dim strError As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' On each focused row, the flags in ar_inesaur and ar_ripriord choose how the lot and serial
    ''' columns are set up for that row.
    ''' </summary>
    Public Overridable Sub grvLoma_NTSFocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles grvLoma.NTSFocusedRowChanged
        Dim strError As String

        Try
            If CLN__STD.NTSCStr(grvLoma.GetFocusedRowCellValue(ar_inesaur).ToString) = "S" Then
                GctlSetVisEnab(xx_lottox, False)
            Else
                xx_lottox.Enabled = False
            End If
            If CLN__STD.NTSCStr(grvLoma.GetFocusedRowCellValue(ar_ripriord).ToString) = "S" Then
                GctlSetVisEnab(ar_desint, False)
            Else
                ar_desint.Enabled = False
            End If
        Catch ex As Exception
            strError = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' F-zoom handler, visible only in materials mode. On the article or phase column it opens the
    ''' matching lookup and writes the choice back into the focused row. Any other column or control
    ''' uses the standard zoom.
    ''' </summary>
    Public Overridable Sub cmdZoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdZoom.Click
        Dim oListenerPar As New CLE__CLDP
        Dim oListener As FRMMGHLLO = Nothing
        Dim strError As String

        Try


            Dim oControl As Control = NTSFindControlForZoom()

            If oControl Is Nothing Then Exit Sub

            Dim oPatb As New CLE__PATB
            ' The editor value of the grid seeds the fast zoom, so a partly typed code can narrow
            ' the lookup.
            If oControl.GetType.ToString().IndexOf("NTSGrid") > -1 Then
                SetFastZoom(CLN__STD.NTSCStr(DirectCast(DirectCast(oControl, NTSGrid).DefaultView, NTSGridView).EditingValue), oPatb)

                If grvLoma.FocusedColumn.Name.ToLower = "ar_codart" Then
                    If Not (strChiamante = "BSDBAVE2") Then
                        NTSZOOM.strIn = CLN__STD.NTSCStr(grvLoma.NTSGetCurrentDataRow().Item("ar_codart"))
                        oPatb.bVisGriglia = True
                        oPatb.strTipoArticolo = "N"
                        NTSZOOM.ZoomStrIn("ZOOMARTICO", DittaCorrente, oPatb)

                        grvLoma.SetFocusedRowCellValue(ar_codart, NTSZOOM.strIn)
                    Else
                        oListener = NTSNewFormModal("FRMMGHLLO")
                        oListener.Init(oMenu, oListenerPar, DittaCorrente, Nothing)
                        oListener.InitEntity(oCleDocu)
                        ' While the picker has the entity, its messages show in the picker only.
                        RemoveHandler oCleDocu.RemoteEvent, AddressOf GestisciEventiEntity
                        ' The picker is modal. The handler is added back right after it closes, so
                        ' the form receives entity events again.
                        oListener.ShowDialog()
                        AddHandler oCleDocu.RemoteEvent, AddressOf GestisciEventiEntity

                        ' The picker returns its result through the entity's strCodart. An empty
                        ' code leaves the row unchanged.
                        If oCleDocu.strCodart <> "" Then grvLoma.NTSGetCurrentDataRow().Item("ar_codart") = oCleDocu.strCodart

                    End If

                ElseIf grvLoma.FocusedColumn.Name.ToLower = "ar_codvar3" _
                    And Not (strChiamante = "BSDBAVE2") Then
                    If Trim(NTSCStr(grvLoma.NTSGetCurrentDataRow().Item("ar_codart"))) = "" Then
                        'Indicare l'articolo prima di inserire la fase. 
                        oApp.MsgBoxInfo(oApp.Tr(Me, 128874799801852165, "Indicare l'articolo prima di inserire la fase."))
                    End If
                    ' The phase lookup is filtered by the row's article code, passed in strTipo.
                    oPatb.strTipo = CLN__STD.NTSCStr(grvLoma.NTSGetCurrentDataRow().Item("ar_codart"))
                    NTSZOOM.strIn = CLN__STD.NTSCStr(grvLoma.EditingValue)
                    NTSZOOM.ZoomStrIn("ZOOMARTFASI", DittaCorrente, oPatb)
                    ' The cell is written only when the lookup returned a different phase, which
                    ' avoids marking the row as changed for nothing.
                    If NTSZOOM.strIn <> NTSCStr(grvLoma.EditingValue) Then grvLoma.SetFocusedRowCellValue(ar_codvar3, NTSZOOM.strIn)
                Else
                    NTSCallStandardZoom()
                End If
            Else
                NTSCallStandardZoom()
            End If
        Catch ex As Exception
            strError = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            If Not oListener Is Nothing Then oListener.Dispose()
            oListener = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Assigns lots to the focused row when ar_inesaur is "S". The row is saved first, then the
    ''' picker gives one or more lot and quantity pairs. The first pair updates the row, and each
    ''' further pair becomes a split row. The data is then reloaded.
    ''' </summary>
    Public Overridable Sub cmdLotti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLotti.Click
        Dim oListenerPar As New CLE__CLDP
        Dim oListener As FRMMGHLLO = Nothing
        Dim strError As String

        Try
            If grvLoma.NTSGetCurrentDataRow() Is Nothing Then Exit Sub
            ' Insertion is on only for this save. Finally sets it back to False even on error.
            grvLoma.NTSAllowInsert = True
            If Not Salva() Then Exit Sub
            grvLoma.NTSAllowInsert = False

            If CLN__STD.NTSCStr(grvLoma.NTSGetCurrentDataRow().Item("ar_inesaur")) = "S" Then

                oCleDocu.strHlloCodart = CLN__STD.NTSCStr(grvLoma.NTSGetCurrentDataRow().Item("ar_codart"))
                oCleDocu.strHlloDesart = CLN__STD.NTSCStr(grvLoma.NTSGetCurrentDataRow().Item("ar_descr"))
                ' The entity's Hllo fields tell the picker the article, warehouse (ar_sublotto)
                ' and phase (ar_codvar3), and Tabmaga_Validated fills the warehouse description.
                oCleDocu.nHlloMagaz = CLN__STD.NTSCInt(grvLoma.NTSGetCurrentDataRow().Item("ar_sublotto"))
                oCleDocu.nHlloFase = CLN__STD.NTSCInt(grvLoma.NTSGetCurrentDataRow().Item("ar_codvar3"))
                oCleDocu.strHlloDesmaga = ""
                oCleDocu.Tabmaga_Validated(CLN__STD.NTSCStr(grvLoma.NTSGetCurrentDataRow().Item("ar_sublotto")), oCleDocu.strHlloDesmaga)

                oListener = NTSNewFormModal("FRMMGHLLO")
                oListener.strParent = "BNDBLOMA"
                oListener.dttRkOut = New DataTable
                ' The row quantity is passed as the total the picker can spread across lots.
                oListener.dQtaTot = CLN__STD.NTSCDec(grvLoma.NTSGetCurrentDataRow().Item("ar_scomin"))
                oListener.Init(oMenu, oListenerPar, DittaCorrente, Nothing)
                oListener.InitEntity(oCleDocu)
                ' While the picker has the entity, its messages show in the picker only.
                RemoveHandler oCleDocu.RemoteEvent, AddressOf GestisciEventiEntity
                oListener.ShowDialog()
                AddHandler oCleDocu.RemoteEvent, AddressOf GestisciEventiEntity

                ' Nothing changes if the picker gave no lot, a zero quantity or no output rows.
                If oCleDocu.lHlloLotto = 0 Or oCleDocu.dHlloQuant = 0 Or oListener.dttRkOut.Rows.Count = 0 Then Exit Sub

                If oListener.dttRkOut.Rows.Count = 1 Then
                    grvLoma.NTSGetCurrentDataRow().Item("ar_maxlotto") = oCleDocu.lHlloLotto
                    If Not Salva() Then Exit Sub
                Else
                    ' Output rows 1 to N-1 are split off the current row one by one, each as a new
                    ' row at the end of the table with that quantity. For example, 10 split as 5,
                    ' 3 and 2 leaves the current row at 5 after two splits.
                    For nCnt As Integer = 1 To oListener.dttRkOut.Rows.Count - 1
                        DividiRiga(grvLoma.NTSGetCurrentDataRow, CLN__STD.NTSCDec(oListener.dttRkOut.Rows(nCnt).Item("xx_qtaeva")))
                    Next

                    grvLoma.NTSGetCurrentDataRow().Item("ar_maxlotto") = CLN__STD.NTSCInt(oListener.dttRkOut.Rows(0).Item("xx_lotto"))
                    grvLoma.NTSGetCurrentDataRow.Item("ar_scomin") = CLN__STD.NTSCDec(oListener.dttRkOut.Rows(0).Item("xx_qtaeva"))

                    ' If the save is refused, the lot is cleared and the row is saved again, so
                    ' the quantity change still lands without a lot.
                    If Not Salva() Then
                        grvLoma.NTSGetCurrentDataRow().Item("ar_maxlotto") = 0
                        Salva()
                    End If

                    ' Table row Count - nCnt counts back from the end. Picker row 1 goes to the
                    ' last table row, and picker row 2 goes to the one before it. Each gets its
                    ' lot and quantity, with the same fallback of clearing the lot on a failed
                    ' save.
                    For nCnt As Integer = 1 To oListener.dttRkOut.Rows.Count - 1
                        dsLoma.Tables("TTARTICO").Rows(dsLoma.Tables("TTARTICO").Rows.Count - nCnt).Item("ar_maxlotto") = CLN__STD.NTSCInt(oListener.dttRkOut.Rows(nCnt).Item("xx_lotto"))
                        dsLoma.Tables("TTARTICO").Rows(dsLoma.Tables("TTARTICO").Rows.Count - nCnt).Item("ar_scomin") = CLN__STD.NTSCDec(oListener.dttRkOut.Rows(nCnt).Item("xx_qtaeva"))
                        If Not Salva() Then
                            dsLoma.Tables("TTARTICO").Rows(dsLoma.Tables("TTARTICO").Rows.Count - nCnt).Item("ar_maxlotto") = 0
                            Salva()
                        End If
                    Next
                End If

                ' Reloads from the entity so the grid shows the saved state of every split row.
                Apri()
            End If

        Catch ex As Exception
            strError = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            grvLoma.NTSAllowInsert = False
            If Not oListener Is Nothing Then
                If Not oListener.dttRkOut Is Nothing Then
                    oListener.dttRkOut.Clear()
                    oListener.dttRkOut.Dispose()
                    oListener.dttRkOut = Nothing
                End If
                oListener.Dispose()
            End If
            oListener = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Splits a quantity off the focused row into a new row, after the user enters it. It applies
    ''' only to rows that need a lot (ar_inesaur "S") and no serial (ar_ripriord "N").
    ''' </summary>
    Public Overridable Sub cmdSpezzaLotto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSpezzaLotto.Click
        Dim strVal As String = ""
        Dim dQta As Decimal = 0
        Dim strError As String

        Try
            If grvLoma.NTSGetCurrentDataRow() Is Nothing Then
                oApp.MsgBoxErr(oApp.Tr(Me, 130685582445632998, "Posizionarsi sulla riga dell'articolo gestito a lotti da dividere"))
                Exit Sub
            Else
                If CLN__STD.NTSCStr(grvLoma.NTSGetCurrentDataRow().Item("ar_ripriord")) = "N" And CLN__STD.NTSCStr(grvLoma.NTSGetCurrentDataRow().Item("ar_inesaur")) = "S" Then

                Else
                    oApp.MsgBoxErr(oApp.Tr(Me, 130685575799458729, "E' possibile dividere solo articoli gestiti a lotti e non gestiti a matricole"))
                    Exit Sub
                End If
            End If

            grvLoma.NTSAllowInsert = True

            If Not Salva() Then Exit Sub

            grvLoma.NTSAllowInsert = False

            ' The prompt starts at zero in the quantity format. Non-numeric input or zero ends the
            ' method quietly.
            strVal = oApp.InputBoxNew(oApp.Tr(Me, 130685582978220580, "Indicare la quantità:"), 0.ToString(oApp.FormatQta), "N", False)
            If Not IsNumeric(strVal) OrElse CLN__STD.NTSCDec(strVal) = 0 Then Exit Sub

            dQta = CLN__STD.NTSCDec(strVal)

            ' The quantity must not be more than the row's current ar_scomin. Splitting off the
            ' whole quantity leaves the original row at zero.
            If dQta < 0 Or dQta > CLN__STD.NTSCDec(grvLoma.NTSGetCurrentDataRow().Item("ar_scomin")) Then
                oApp.MsgBoxErr(oApp.Tr(Me, 130685584780864930, "La quantità deve essere compresa tra 0 e |" & CLN__STD.NTSCDec(grvLoma.NTSGetCurrentDataRow().Item("ar_scomin")).ToString(oApp.FormatQta) & "|"))
                Exit Sub
            End If

            ' Round-trips the value through the quantity format and rejects any value that
            ' changes. If the format keeps two decimals, 1.234 becomes 1.23 and is refused.
            If dQta <> CLN__STD.NTSCDec(dQta.ToString(oApp.FormatQta)) Then
                oApp.MsgBoxErr(oApp.Tr(Me, 130685584780864931, "La quantità indicata ha troppi decimali!"))
                Exit Sub
            End If
            DividiRiga(grvLoma.NTSGetCurrentDataRow, dQta)
        Catch ex As Exception
            strError = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try


    End Sub

    ''' <summary>
    ''' For rows with ar_ripriord "S", opens the serial lookup for the row's article, warehouse and
    ''' phase. The first field of the result is written into ar_desint.
    ''' </summary>
    Public Overridable Sub cmdMatricole_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMatricole.Click

        Dim oPatb As New CLE__PATB
        Dim strError As String
        Dim strTipo As String

        Try

            If grvLoma.NTSGetCurrentDataRow() Is Nothing Then Exit Sub
            ' The lookup reads its parameters by position from this semicolon-separated string, so
            ' the order and number of fields must not change.
            If CLN__STD.NTSCStr(grvLoma.NTSGetCurrentDataRow().Item("ar_ripriord")) = "S" Then
                strTipo = "BNVEBOLL;"
                strTipo = strTipo & CLN__STD.NTSCStr(grvLoma.NTSGetCurrentDataRow().Item("ar_codart")) & ";"
                strTipo = strTipo & CLN__STD.NTSCStr(grvLoma.NTSGetCurrentDataRow().Item("ar_sublotto")) & ";"
                strTipo = strTipo & "2;"
                strTipo = strTipo & "TTSTMATR;"
                strTipo = strTipo & "TTSTMATS;"
                strTipo = strTipo & ";;;;;;;;;;;;;"
                strTipo = strTipo & CLN__STD.NTSCStr(grvLoma.NTSGetCurrentDataRow().Item("ar_codvar3")) & ";"
                strTipo = strTipo & CLN__STD.NTSCStr(grvLoma.NTSGetCurrentDataRow().Item("ar_codvar3")) & ";"
                oPatb.strTipo = strTipo
                NTSZOOM.ZoomStrIn("ZOOMSCHEDEARTMATR", DittaCorrente, oPatb)
                ' Only the first ';'-separated value of the result is used. An empty result leaves
                ' the serial unchanged.
                If Not oPatb.strOut.Trim = "" Then
                    grvLoma.NTSGetCurrentDataRow().Item("ar_desint") = oPatb.strOut.Split(";"c)(0)
                End If
            End If
        Catch ex As Exception
            strError = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    ''' <summary>
    ''' Closing the form starts FormClosing, which saves and validates.
    ''' </summary>
    Public Overridable Sub cmdConferma_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdConferma.Click
        Dim strError As String

        Try
            Me.Close()
        Catch ex As Exception
            strError = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Blocks closing when lots and serials are being handled and a row still has no required lot
    ''' or serial number. It stops at the first such row and names its article. In materials mode it
    ''' always passes.
    ''' </summary>
    Public Overridable Function TestClosing() As Boolean
        Dim row As DataRow
        Dim nCnt As Integer
        Dim strError As String

        Try
            If oCleDocu.bModificaMateriali = False Then
                For nCnt = 0 To dsLoma.Tables("TTARTICO").Rows.Count - 1
                    row = dsLoma.Tables("TTARTICO").Rows(nCnt)
                    ' A lot is required when ar_inesaur is "S", and a serial when ar_ripriord is
                    ' "S". A serial made only of spaces counts as missing because of Trim.
                    If CLN__STD.NTSCStr(row.Item("ar_inesaur")) = "S" And CLN__STD.NTSCStr(row.Item("xx_lottox")) = "" Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 128877105988181429, "Su alcune righe dove è richiesto il numero di lotto tale valore non è stato imputato. Articolo |'" & _
                                               CLN__STD.NTSCStr(row.Item("ar_codart")) & "|'"))
                        Return False
                    ElseIf CLN__STD.NTSCStr(row.Item("ar_ripriord")) = "S" And _
                        (Trim(CLN__STD.NTSCStr(row.Item("ar_desint"))) = "" Or CLN__STD.NTSCStr(row.Item("ar_desint")) = "") Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 128877106071306429, "Su alcune righe dove è richiesto il numero di matricola tale valore non è stato imputato. Articolo '|" & _
                                               CLN__STD.NTSCStr(row.Item("ar_codart")) & "|'"))
                        Return False
                    End If
                    row = Nothing
                Next
            End If
            Return True

        Catch ex As Exception
            strError = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try

    End Function

    ''' <summary>
    ''' Splits dQtaNew off dtrRiga into a new row that copies all of its values. The original is
    ''' lowered by the same amount and both are saved. For example, 10 split by 4 gives 6 on the
    ''' original and 4 on the new row.
    ''' </summary>
    Public Overridable Function DividiRiga(ByRef dtrRiga As DataRow, _
                        ByVal dQtaNew As Decimal) As Boolean
        Dim dttTemp As New DataTable
        Dim drA As DataRow
        Dim nID As Integer = 0
        Dim bNewLottoUnivoco As Boolean = False

        Try
            grvLoma.NTSAllowInsert = True
            If Not Salva() Then Return False
            dtrRiga.Item("ar_scomin") = NTSCDec(dtrRiga("ar_scomin")) - dQtaNew
            Salva()
            ' Clone copies only the schema, so the temporary table holds nothing but the copied
            ' row.
            dttTemp = dsLoma.Tables("TTARTICO").Clone
            ' The new row gets the highest ar_codvar2 plus one. If the largest existing value is
            ' 3, the copy gets "4".
            For Each drA In dsLoma.Tables("TTARTICO").Rows
                If NTSCInt(drA("ar_codvar2")) > nID Then nID = NTSCInt(drA("ar_codvar2"))
            Next

            nID = nID + 1

            dttTemp.ImportRow(dtrRiga)
            dttTemp.Rows(0).Item("ar_scomin") = dQtaNew
            dttTemp.Rows(0).Item("ar_codvar2") = nID.ToString
            dsLoma.Tables("TTARTICO").ImportRow(dttTemp.Rows(0))
            dttTemp.Clear()

            bNewLottoUnivoco = oCleDocu.bLottoUnivoco
            ' The LottoUnivoco option is off while the copy is saved, since the copy has the same
            ' lot as the original. It is restored afterwards.
            oCleDocu.bLottoUnivoco = False
            ' AcceptChanges marks every row as unchanged. SetAdded then marks only the appended
            ' copy, so the next save inserts just that row.
            dsLoma.Tables("TTARTICO").AcceptChanges()
            dsLoma.Tables("TTARTICO").Rows(dsLoma.Tables("TTARTICO").Rows.Count - 1).SetAdded()

            grvLoma.NTSAllowInsert = True

            ' Forces the entity to see pending changes, so that Salva saves the inserted row.
            oCleDocu.bLomaHasChanges = True
            Salva()

            grvLoma.NTSAllowInsert = False

            oCleDocu.bLottoUnivoco = bNewLottoUnivoco

            Return True
        Catch ex As Exception
            Dim strError As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            grvLoma.NTSAllowInsert = False
        End Try
    End Function

    ''' <summary>
    ''' Setting bPar5 makes FormClosing skip the save prompt and the lot and serial checks. The flag
    ''' stays on the caller's parameter object.
    ''' </summary>
    Public Overridable Sub cmdAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnnulla.Click
        Try
            oCallParams.bPar5 = True
            Me.Close()
        Catch ex As Exception
            Dim strError As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub


End Class
