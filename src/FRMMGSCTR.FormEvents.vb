' Runs the lifecycle of a form that edits the SCHETRASP table. On load, it fills the lookup
' combos, opens the data through oCleDocu into dsSctr and dsSctrTesta, binds the controls and
' clears change tracking. On first activation, it creates a record if the table is empty. For the
' BSVEBOLL and BSORGSOR callers, it also preselects the loading-place type from a per-company
' setting and the header's destination codes. Closing is allowed only after Salva succeeds, and
' the closed handler then disposes the data objects.
Imports SytaVan.CLN__STD
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTab
Imports DevExpress.XtraTab.ViewInfo

Partial Public Class FRMMGSCTR
    Inherits SytaVan.FRM__CHIL

    ''' <summary>
    ''' Runs only after FormClosing has let the form close, so disposal happens after the table has
    ''' been handed to the caller. Any exception here is discarded, so disposal cannot interrupt the
    ''' close.
    ''' </summary>
    Public Overridable Sub FRMMGSCTR_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        Try

            dcSctr.Dispose()
            dsSctr.Dispose()

        Catch ex As Exception

        End Try

    End Sub

    Public Overridable Sub FRMMGSCTR_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Try

            ' If Salva returns False, cancelling keeps the form open and skips both the
            ' recent-value save and the table hand-off. The caller therefore receives the table
            ' only after a successful save.
            If Not Salva() Then
                e.Cancel = True
                Return
            End If
            ' Stores the city text as a recent value under the BSVEBOLL key, whichever program
            ' opened the form.
            oMenu.SaveSettingBus("BSVEBOLL", "RECENT", ".", "RecentCittàSchetrasp", edEt_compcitt.Text, " ", "NS.", "NS.", "...")
            ' Hands the table back to the caller through the shared call parameters.
            oCallParams.ctlPar1 = dsSctr.Tables("SCHETRASP")
        Catch ex As Exception
            Dim sMsg As String
            sMsg = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    Public Overridable Sub FRMMGSCTR_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ' bOnLoading is True for every step below and is reset in Finally, even when a step
            ' throws.
            bOnLoading = True

            ' Combos get their sources before InitControls and binding. The data is opened before
            ' the grid source is set. AcceptChanges then marks the freshly loaded rows as
            ' unchanged, so only later edits count as pending.
            CaricaCombo()
            InitControls()
            oCleDocu.SctrApri(DittaCorrente, dsSctr, dsSctrTesta)
            dcSctr.DataSource = dsSctr.Tables("SCHETRASP")
            dsSctr.AcceptChanges()
            Bindcontrols()
            ' Always starts on the first tab.
            tsSctr.SelectedTabPageIndex = 0
            GctlSetRoules()

        Catch ex As Exception
            Dim sMsg As String
            sMsg = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            bOnLoading = False
        End Try

    End Sub

    Public Overridable Sub FRMMGSCTR_ActivatedFirst(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ActivatedFirst
        Dim i As Integer = 0
        Try

            ' A single row needs no action here. With zero rows, the same handler as the New
            ' toolbar button creates a record, so the header rows read below exist.
            If dsSctr.Tables("SCHETRASP").Rows.Count = 1 Then
                If dsSctr.Tables("SCHETRASP").Rows(0).RowState = DataRowState.Added Then
                End If
            Else
                If dsSctr.Tables("SCHETRASP").Rows.Count = 0 Then
                    tlbNuovo_ItemClick(Me, Nothing)
                End If
            End If

            ' The destination preselection applies only when the form is called by these two
            ' programs.
            Select Case oCallParams.strNomProg.ToUpper
                Case "BSVEBOLL", "BSORGSOR"

                    Dim sTypeDestSpedizione As String
                    ' The setting is read per current company, under the calling program's own
                    ' key.
                    sTypeDestSpedizione = oMenu.GetSettingBusDitt(DittaCorrente, oCallParams.strNomProg.ToUpper, "OPZIONI", ".", "ScheTraspPropostaLuogoScarico", " ", " ", " ").ToUpper

                    ' For "D1", a non-zero et_coddest gives "X", otherwise "C". For "D2",
                    ' et_coddest2 = 0 and et_coddest = 5 gives "X", and both zero gives "C". Any
                    ' value other than D, D1 or D2 leaves the combo unchanged.
                    If sTypeDestSpedizione = "D1" Then
                        If NTSCInt(dsSctrTesta.Tables("TESTA").Rows(0).Item("et_coddest")) <> 0 Then
                            cbEt_lstipo.NTSSelectedValueDB = "X"
                        Else
                            cbEt_lstipo.NTSSelectedValueDB = "C"
                        End If

                    ElseIf sTypeDestSpedizione = "D2" Then
                        If NTSCInt(dsSctrTesta.Tables("TESTA").Rows(0).Item("et_coddest2")) <> 0 Then
                            cbEt_lstipo.NTSSelectedValueDB = "Y"
                        Else
                            If NTSCInt(dsSctrTesta.Tables("TESTA").Rows(0).Item("et_coddest")) <> 0 Then
                                cbEt_lstipo.NTSSelectedValueDB = "X"
                            Else
                                cbEt_lstipo.NTSSelectedValueDB = "C"
                            End If
                        End If

                    ElseIf sTypeDestSpedizione = "D" Then
                        cbEt_lstipo.NTSSelectedValueDB = "D"
                    End If

            End Select

        Catch ex As Exception
            Dim sMsg As String
            sMsg = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            ' bSctrIsLoad is set even when an error occurred above.
            oCleDocu.bSctrIsLoad = True
        End Try

    End Sub

    ''' <summary>
    ''' Builds six in-memory code/description tables and binds each to a combo. "cod" is the stored
    ''' value and "val" is the shown text, so code elsewhere selects entries by code, as
    ''' ActivatedFirst does with D, C, X and Y.
    ''' </summary>
    Public Overridable Sub CaricaCombo()

        ' With As New in a multiple declaration, each variable gets its own DataTable instance.
        Dim dttVet, dttCar, dttOwn, dttDsc, dttLod As New DataTable

        Try

            dttVet.Columns.Add("cod", GetType(String))
            dttVet.Columns.Add("val", GetType(String))

            dttVet.Rows.Add("1", "Vettore 1")
            dttVet.Rows.Add("2", "Vettore 2")

            ' Accepting changes leaves the list rows unchanged rather than added.
            dttVet.AcceptChanges()

            cbEt_vetttipo.DataSource = dttVet
            cbEt_vetttipo.ValueMember = "cod"
            cbEt_vetttipo.DisplayMember = "val"

            dttCar.Columns.Add("cod", GetType(String))
            dttCar.Columns.Add("val", GetType(String))

            dttCar.Rows.Add("D", "Ditta corrente")
            dttCar.Rows.Add("C", "Cliente/forn.")
            dttCar.Rows.Add("X", "Cliente/forn. (dest. 1)")
            dttCar.Rows.Add("Y", "Cliente/forn. (dest. 2)")
            dttCar.Rows.Add("F", "Conto fatturazione")
            dttCar.Rows.Add("M", "(Altro manuale)")

            dttCar.AcceptChanges()

            cbEt_commtipo.DataSource = dttCar
            cbEt_commtipo.ValueMember = "cod"
            cbEt_commtipo.DisplayMember = "val"

            Dim dtpTransportation As New DataTable

            dtpTransportation.Columns.Add("cod", GetType(String))
            dtpTransportation.Columns.Add("val", GetType(String))

            dtpTransportation.Rows.Add("D", "Ditta corrente")
            dtpTransportation.Rows.Add("C", "Cliente/forn.")
            dtpTransportation.Rows.Add("X", "Cliente/forn. (dest. 1)")
            dtpTransportation.Rows.Add("Y", "Cliente/forn. (dest. 2)")
            ' The transport list combines party codes with the same 1 and 2 carrier codes used by
            ' the carrier combo.
            dtpTransportation.Rows.Add("1", "Vettore 1")
            dtpTransportation.Rows.Add("2", "Vettore 2")
            dtpTransportation.Rows.Add("M", "(Altro manuale)")

            dtpTransportation.AcceptChanges()

            cbEt_caritipo.DataSource = dtpTransportation
            cbEt_caritipo.ValueMember = "cod"
            cbEt_caritipo.DisplayMember = "val"

            dttOwn.Columns.Add("cod", GetType(String))
            dttOwn.Columns.Add("val", GetType(String))

            dttOwn.Rows.Add("D", "Ditta corrente")
            dttOwn.Rows.Add("C", "Cliente/forn.")
            dttOwn.Rows.Add("X", "Cliente/forn. (dest. 1)")
            dttOwn.Rows.Add("Y", "Cliente/forn. (dest. 2)")
            dttOwn.Rows.Add("F", "Conto fatturazione")
            dttOwn.Rows.Add("M", "(Altro manuale)")
            ' Only the owner list offers "N", and it has no carrier codes.
            dttOwn.Rows.Add("N", "(Non definito)")

            dttOwn.AcceptChanges()

            cbEt_proptipo.DataSource = dttOwn
            cbEt_proptipo.ValueMember = "cod"
            cbEt_proptipo.DisplayMember = "val"

            dttDsc.Columns.Add("cod", GetType(String))
            dttDsc.Columns.Add("val", GetType(String))

            dttDsc.Rows.Add("D", "Ditta corrente")
            ' W and Z appear only in the unloading and loading place lists.
            dttDsc.Rows.Add("W", "Ditta corrente (mag. 1 dest.)")
            dttDsc.Rows.Add("Z", "Ditta corrente (mag. 2 dest.)")
            dttDsc.Rows.Add("C", "Cliente/forn.")
            dttDsc.Rows.Add("X", "Cliente/forn. (dest. 1)")
            dttDsc.Rows.Add("Y", "Cliente/forn. (dest. 2)")
            dttDsc.Rows.Add("M", "(Altro manuale)")

            dttDsc.AcceptChanges()

            cbEt_lctipo.DataSource = dttDsc
            cbEt_lctipo.ValueMember = "cod"
            cbEt_lctipo.DisplayMember = "val"

            dttLod.Columns.Add("cod", GetType(String))
            dttLod.Columns.Add("val", GetType(String))

            dttLod.Rows.Add("D", "Ditta corrente")
            dttLod.Rows.Add("W", "Ditta corrente (mag. 1 dest.)")
            dttLod.Rows.Add("Z", "Ditta corrente (mag. 2 dest.)")
            dttLod.Rows.Add("C", "Cliente/forn.")
            dttLod.Rows.Add("X", "Cliente/forn. (dest. 1)")
            dttLod.Rows.Add("Y", "Cliente/forn. (dest. 2)")
            dttLod.Rows.Add("M", "(Altro manuale)")

            dttLod.AcceptChanges()

            ' The D, C, X and Y codes must stay in this list, because ActivatedFirst assigns them
            ' to this combo.
            cbEt_lstipo.DataSource = dttLod
            cbEt_lstipo.ValueMember = "cod"
            cbEt_lstipo.DisplayMember = "val"

        Catch ex As Exception
            Dim sMsg As String
            sMsg = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

End Class
