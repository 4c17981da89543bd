' Saved barcode lists: the user picks one. Its number goes back in dPar2 (0 when nothing is
' chosen) and bPar1 tells whether its reads are taken away instead of added.
Public Class FRMMGSELI
    Inherits FRM__CHIL

    ''' <summary>
    ''' Shared with the caller: only a confirm writes into it, so cancelling or closing the window
    ''' leaves dPar2 and bPar1 as the caller passed them.
    ''' </summary>
    Public oCallParams As CLE__CLDP
    Public dttListe As DataTable
    Public WithEvents grListe As New DataGridView
    Public WithEvents ckStorna As New CheckBox
    Public WithEvents cmdConferma As New Button
    Public WithEvents cmdAnnulla As New Button

    ''' <summary>
    ''' Init must run before the form is shown, because Load reads oMenu and DittaCorrente set here.
    ''' </summary>
    Public Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "", Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean
        oMenu = Menu
        oApp = oMenu.App
        oCallParams = Param
        DittaCorrente = If(Ditta <> "", Ditta, oApp.Ditta)

        Text = "LISTE DI BARCODE SALVATE"
        ClientSize = New Size(520, 320)
        StartPosition = FormStartPosition.CenterParent
        grListe.Dock = DockStyle.Fill
        grListe.ReadOnly = True
        grListe.AllowUserToAddRows = False
        grListe.AllowUserToDeleteRows = False
        grListe.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        grListe.MultiSelect = False
        Dim pnBottom As New Panel With {.Dock = DockStyle.Bottom, .Height = 36}
        ckStorna.Text = "Togli le quantità della lista"
        ckStorna.SetBounds(8, 8, 220, 22)
        cmdConferma.Text = "&Conferma"
        cmdConferma.SetBounds(300, 6, 100, 24)
        cmdAnnulla.Text = "&Annulla"
        cmdAnnulla.SetBounds(410, 6, 100, 24)
        pnBottom.Controls.AddRange(New Control() {ckStorna, cmdConferma, cmdAnnulla})
        ' The grid is added before the bottom panel so the panel docks to the bottom first and the
        ' filling grid takes only the space left above it.
        Controls.Add(grListe)
        Controls.Add(pnBottom)
        Return True
    End Function

    Public Overridable Sub FRMMGSELI_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            ' One row per list of the current company, with Letture counting its rows in rlistbarc
            ' matched on company and list number. If the query fails the grid stays empty.
            dttListe = OpenRecordset(oMenu.oCleComm, "SELECT lb_numlist AS Lista, lb_descr AS Descrizione, lb_data AS Data, (SELECT COUNT(*) FROM rlistbarc WHERE rlistbarc.codditt = listbarc.codditt AND rlistbarc.lb_numlist = listbarc.lb_numlist) AS Letture FROM listbarc WHERE codditt = @p0 ORDER BY lb_numlist", DittaCorrente)
            grListe.DataSource = dttListe
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub cmdConferma_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdConferma.Click
        ' There is no current row when the grid is empty, for example after a failed load.
        If grListe.CurrentRow Is Nothing Then
            oApp.MsgBoxErr("Selezionare una lista.")
            Return
        End If
        ' Lista is read from the row the grid shows; a DBNull number becomes 0.
        oCallParams.dPar2 = NTSCDec(CType(grListe.CurrentRow.DataBoundItem, DataRowView)!Lista)
        oCallParams.bPar1 = ckStorna.Checked
        Close()
    End Sub

    Public Overridable Sub grListe_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles grListe.CellDoubleClick
        ' RowIndex is -1 on the header, so double-clicking a column header does not confirm.
        If e.RowIndex >= 0 Then cmdConferma.PerformClick()
    End Sub

    Public Overridable Sub cmdAnnulla_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdAnnulla.Click
        Close()
    End Sub
End Class
