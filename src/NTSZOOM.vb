' Zoom: a list window over a lookup table; the user picks a row and its code goes back in strIn
' (and, for the zooms that give more, in the CLE__PATB the caller hands in).
Public Class NTSZOOM
    Inherits Form

    ' The code the zoom starts from, and then the code chosen.
    Public Shared strIn As String = ""
    ' The menu whose database the zooms read; the menu sets it when it opens the database.
    Public Shared oMenu As CLE__MENU

    Public ReadOnly grZoom As New DataGridView
    Public ReadOnly dttZoom As DataTable
    Public drScelta As DataRow

    Public Sub New(ByVal strTitolo As String, ByVal dtt As DataTable)
        dttZoom = dtt
        Text = strTitolo
        Size = New Size(640, 420)
        StartPosition = FormStartPosition.CenterParent
        KeyPreview = True
        Dim cmdOk As New Button With {.Text = "&Conferma", .Dock = DockStyle.Bottom}
        grZoom.Dock = DockStyle.Fill
        grZoom.ReadOnly = True
        grZoom.AllowUserToAddRows = False
        grZoom.AllowUserToDeleteRows = False
        grZoom.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        grZoom.MultiSelect = False
        Controls.Add(grZoom)
        Controls.Add(cmdOk)
        grZoom.DataSource = dtt
        AddHandler cmdOk.Click, Sub() ScegliCorrente()
        AddHandler grZoom.CellDoubleClick, Sub(s, e) If e.RowIndex >= 0 Then Scegli(e.RowIndex)
        AddHandler Shown, Sub() PosizionaSu(strIn)
    End Sub

    Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            ScegliCorrente()
            e.Handled = True
        ElseIf e.KeyCode = Keys.Escape Then
            DialogResult = DialogResult.Cancel
        End If
        MyBase.OnKeyDown(e)
    End Sub

    ' The list opens on the row of the code it starts from.
    Private Sub PosizionaSu(ByVal strCod As String)
        For i As Integer = 0 To grZoom.Rows.Count - 1
            If Convert.ToString(grZoom.Rows(i).Cells(0).Value).Trim = strCod.Trim Then
                grZoom.CurrentCell = grZoom.Rows(i).Cells(0)
                Exit For
            End If
        Next
    End Sub

    Private Sub ScegliCorrente()
        If grZoom.CurrentRow IsNot Nothing Then Scegli(grZoom.CurrentRow.Index)
    End Sub

    ' Chooses the row shown at position nRiga.
    Public Sub Scegli(ByVal nRiga As Integer)
        drScelta = dttZoom.DefaultView(nRiga).Row
        DialogResult = DialogResult.OK
    End Sub

    ' Shows the list; gives back the chosen row, Nothing when the zoom is cancelled.
    Public Shared Function Apri(ByVal strTitolo As String, ByVal dtt As DataTable) As DataRow
        Using frm As New NTSZOOM(strTitolo, dtt)
            If oMenu.App.ShowZoom(frm) <> DialogResult.OK Then Return Nothing
            Return frm.drScelta
        End Using
    End Function

    ' Zooms by name: each reads its list, shows it and hands back the choice.
    Public Shared Sub ZoomStrIn(ByVal strZoom As String, ByVal strDitta As String, ByRef oPatb As CLE__PATB)
        Select Case strZoom.ToUpper
            Case "ZOOMTESTORD"
                ' Order headers matching the condition in strDescr; with nTipologia 1 the user
                ' chooses several, one at a time, until the list is closed. oParam gets them.
                Dim dtt As DataTable = OpenRecordset(oMenu.oCleComm, "SELECT td_numord, td_tipork, td_anno, td_serie, td_datord, td_conto, td_riferim FROM testord WHERE codditt = @p0" &
                    If(oPatb.strDescr.Trim = "", "", " AND (" & oPatb.strDescr & ")") & " ORDER BY td_datord, td_numord", strDitta)
                Dim dttScelti As DataTable = dtt.Clone
                Do While dtt.Rows.Count > 0
                    Dim dr As DataRow = Apri("Ordini", dtt)
                    If dr Is Nothing Then Exit Do
                    dttScelti.ImportRow(dr)
                    dtt.Rows.Remove(dr)
                    If oPatb.nTipologia <> 1 Then Exit Do
                Loop
                oPatb.oParam = dttScelti
            Case "ZOOMARTICO"
                ZoomTabe(1, strDitta, "")
            Case "ZOOMARTFASI"
                ' The phases of the article in strTipo.
                ZoomTabe(2, strDitta, oPatb.strTipo)
            Case "ZOOMSCHEDEARTMATR"
                ' Serial numbers in stock of the article in the warehouse and phases (from, to)
                ' given in fields 1, 2, 19 and 20 of strTipo; strOut gets the chosen one, serial
                ' number first, "" when none is chosen.
                Dim f() As String = oPatb.strTipo.Split(";"c)
                Dim dr As DataRow = Apri("Matricole dell'articolo " & f(1), OpenRecordset(oMenu.oCleComm, "SELECT am_matric, am_codart, am_magaz, am_fase FROM anamatr WHERE codditt = @p0 AND am_codart = @p1 AND am_magaz = @p2 AND am_fase BETWEEN @p3 AND @p4 AND am_esist > 0 ORDER BY am_matric",
                    strDitta, f(1), NTSCInt(f(2)), NTSCInt(f(19)), NTSCInt(f(20))))
                oPatb.strOut = If(dr Is Nothing, "", String.Join(";", dr.ItemArray.Select(AddressOf NTSCStr)))
            Case "ZOOMUBICAZ"
                ' The locations where the warehouses keep stock.
                Dim dr As DataRow = Apri("Ubicazioni", OpenRecordset(oMenu.oCleComm, "SELECT DISTINCT lp_ubicaz FROM lotcpro WHERE codditt = @p0 AND lp_ubicaz <> '' ORDER BY lp_ubicaz", strDitta))
                If dr IsNot Nothing Then strIn = NTSCStr(dr(0))
            Case Else
                oMenu.App.MsgBoxErr("Zoom '" & strZoom & "' non disponibile.")
        End Select
    End Sub

    ' Zoom of a lookup table by its number; strFiltro narrows the list where the table needs it
    ' (the article of a phase, the account of a destination). The chosen code goes back in strIn.
    Public Shared Function ZoomTabe(ByVal nTabe As Integer, ByVal strDitta As String, ByVal strFiltro As String) As Boolean
        Dim strTitolo As String
        Dim dtt As DataTable
        Select Case nTabe
            Case 1
                strTitolo = "Articoli"
                dtt = OpenRecordset(oMenu.oCleComm, "SELECT ar_codart, ar_descr FROM artico WHERE codditt = @p0 ORDER BY ar_codart", strDitta)
            Case 2
                strTitolo = "Fasi dell'articolo " & strFiltro
                dtt = OpenRecordset(oMenu.oCleComm, "SELECT af_fase, af_descr FROM artfasi WHERE codditt = @p0 AND af_codart = @p1 ORDER BY af_fase", strDitta, strFiltro)
            Case 200
                strTitolo = "Magazzini"
                dtt = OpenRecordset(oMenu.oCleComm, "SELECT tb_codmaga, tb_desmaga FROM tabmaga WHERE codditt = @p0 ORDER BY tb_codmaga", strDitta)
            Case 3
                strTitolo = "Clienti/fornitori"
                dtt = OpenRecordset(oMenu.oCleComm, "SELECT an_conto AS Codice, an_descr1 AS Descrizione, an_citta AS Località FROM anagra WHERE codditt = @p0 ORDER BY an_conto", strDitta)
            Case 8
                strTitolo = "Destinazioni diverse"
                dtt = OpenRecordset(oMenu.oCleComm, "SELECT dd_coddest AS Codice, dd_nomdest AS Descrizione, dd_locdest AS Località FROM destdiv WHERE codditt = @p0 AND dd_conto = @p1 ORDER BY dd_coddest", strDitta, NTSCInt(strFiltro))
            Case 264
                strTitolo = "Stati"
                dtt = OpenRecordset(oMenu.oCleComm, "SELECT tb_codstat AS Codice, tb_desstat AS Descrizione FROM tabstat WHERE codditt = @p0 ORDER BY tb_codstat", strDitta)
            Case 304
                strTitolo = "Vettori"
                dtt = OpenRecordset(oMenu.oCleComm, "SELECT tb_codvett AS Codice, tb_desvett AS Descrizione FROM tabvett WHERE codditt = @p0 ORDER BY tb_codvett", strDitta)
            Case Else
                oMenu.App.MsgBoxErr("Zoom della tabella " & nTabe & " non disponibile.")
                Return False
        End Select
        Dim dr As DataRow = Apri(strTitolo, dtt)
        If dr Is Nothing Then Return False
        strIn = NTSCStr(dr(0))
        Return True
    End Function

End Class
