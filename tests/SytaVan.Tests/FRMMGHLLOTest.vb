Imports System.Reflection
Imports SytaVan

''' <summary>
''' Each test opens FRMMGHLLO through Apri, works its grid and buttons, then reads the results from
''' the form's dttRkOut table, from its oCleDocu entity and from the App.Errori list.
''' </summary>
Public Class FRMMGHLLOTest

    ' Articles kept by lot (LOT1), by location (UBI1), by both (MIX1), and one with no open
    ' balance (NIENTE), in warehouse 1. LOT1 in phase 10: lots 1-4 (3 expired, 4 with no
    ' expiry, 2 the first to expire); in phase 0 only the expired lot 3.
    Private Function Apri(ByVal amb As Ambiente, ByVal strCodart As String, ByVal dQtaTot As Decimal, Optional ByVal nFase As Integer = 0) As FRMMGHLLO
        ' The articles and their balances are inserted only while artico is empty, so every later
        ' Apri call in the same Ambiente reuses them.
        If amb.Sql("SELECT 1 FROM artico").Rows.Count = 0 Then Execute(amb.Menu.oCleComm, "INSERT INTO artico VALUES ('01','LOT1','Farina','S','N'), ('01','UBI1','Sacchi','N','S'), ('01','MIX1','Lievito','S','S'), ('01','NIENTE','','S','N');" &
            "INSERT INTO artfasi VALUES ('01','LOT1',10,'Impasto'); INSERT INTO tabmaga VALUES ('01',1,'Centrale');" &
            "INSERT INTO analotti VALUES ('01','LOT1',1,'L-A','','','2025-01-10','2099-06-30',''), ('01','LOT1',2,'L-B','','','2025-02-10','2099-01-31',''), ('01','LOT1',3,'L-C','','','2019-01-10','2020-01-01',''), ('01','LOT1',4,'L-D','','','2024-01-10',NULL,'');" &
            "INSERT INTO lotcpro VALUES ('01','LOT1',1,10,1,'',4,0,0), ('01','LOT1',1,10,2,'',8,1,2), ('01','LOT1',1,10,3,'',5,0,0), ('01','LOT1',1,10,4,'',3,0,0), ('01','LOT1',1,0,3,'',5,0,0)," &
            "('01','UBI1',1,0,0,'A-01',6,0,0), ('01','UBI1',1,0,0,'B-02',2.5,0,0), ('01','MIX1',1,0,7,'A-01',1,0,0), ('01','MIX1',1,0,7,'B-02',2,0,0), ('01','NIENTE',1,0,1,'',0,0,0)")
        ' As FRMDBLOMA's cmdLotti_Click: its entity holds the article, the form the quantity.
        Dim oEnt As Object = Nothing
        ' The entity is built by NTSIstanziaDll and cast to CLEMGDOCU, so the form receives the
        ' same object the test keeps configuring.
        NTSIstanziaDll("", "", "BNMGDOCU", "BEMGDOCU", oEnt, "")
        Dim oCleDocu As CLEMGDOCU = CType(oEnt, CLEMGDOCU)
        oCleDocu.Init(amb.App, Nothing, amb.Menu.oCleComm)
        oCleDocu.strHlloCodart = strCodart
        oCleDocu.nHlloMagaz = 1
        oCleDocu.nHlloFase = nFase
        ' The warehouse is validated on the entity before the form exists; the opening test
        ' expects the resulting description Centrale in lbXx_Magaz.
        oCleDocu.Tabmaga_Validated("1", oCleDocu.strHlloDesmaga)
        Dim frm As New FRMMGHLLO
        ' dttRkOut starts empty and holds the rows returned by a confirm; the tests read it after
        ' the form has closed.
        frm.dttRkOut = New DataTable
        frm.dQtaTot = dQtaTot
        ' Init has to succeed before InitEntity hands the form its entity and Show loads the grid.
        Assert.True(frm.Init(amb.Menu, New CLE__CLDP, "01"))
        frm.InitEntity(oCleDocu)
        frm.Show()
        Ambiente.Attendi()
        Return frm
    End Function

    ' Types a quantity to assign in row nRiga.
    Private Sub Scrivi(ByVal frm As FRMMGHLLO, ByVal nRiga As Integer, ByVal strQta As String)
        frm.grHllo.CurrentCell = frm.grHllo.Rows(nRiga).Cells("xx_qtaeva")
        frm.grHllo.CurrentCell.Value = strQta
    End Sub

    Private Function Chiusa(ByVal frm As Form) As Boolean
        Ambiente.Attendi()
        ' A form that closed itself on loading, or after a confirm or cancel, counts as closed
        ' whether it was disposed or only hidden.
        Return frm.IsDisposed OrElse Not frm.Visible
    End Function

    <Fact>
    Public Sub Apertura_TitoloEColonneSeguonoLaGestioneDellArticolo()
        Using amb As New Ambiente
            Dim frm As FRMMGHLLO = Apri(amb, "LOT1", 10, 10)
            Assert.Equal("Saldo Lotti aperti", frm.Text)
            Assert.False(frm.grHllo.Columns("xx_ubicaz").Visible)
            Assert.True(frm.grHllo.Columns("xx_lottox").Visible)
            ' The quantity-to-assign column is moved to the front of the grid.
            Assert.Equal(0, frm.grHllo.Columns("xx_qtaeva").DisplayIndex)
            Assert.True(frm.cmdAssegnaLotti.Visible)
            Assert.Equal({"L-A", "L-B", "L-C", "L-D"}, frm.grHllo.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("xx_lottox").Value)))
            ' Lot 2's seeded balance row carries 8, 1 and 2; the expected 9 and 7 match 8 + 1 and
            ' then 9 - 2.
            Assert.Equal(9D, frm.grHllo.Rows(1).Cells("xx_disponibilita").Value)
            Assert.Equal(7D, frm.grHllo.Rows(1).Cells("xx_dispnetta").Value)
            Assert.Equal({"LOT1", "Centrale", "10", "Impasto"}, {frm.edCodart.Text, frm.lbXx_Magaz.Text, frm.edFase.Text, frm.lbXx_Fase.Text})

            ' The same Ambiente is reused, so UBI1 shows only its two locations A-01 and B-02.
            frm = Apri(amb, "UBI1", 0)
            Assert.Equal("Saldo Ubicazioni aperte", frm.Text)
            Assert.True(frm.grHllo.Columns("xx_ubicaz").Visible)
            Assert.False(frm.grHllo.Columns("xx_lottox").Visible)
            Assert.False(frm.cmdAssegnaLotti.Visible)
            Assert.Equal({"A-01", "B-02"}, frm.grHllo.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("xx_ubicaz").Value)))
            Assert.Equal(2.5D, frm.grHllo.Rows(1).Cells("xx_esist").Value)

            frm = Apri(amb, "MIX1", 0)
            Assert.Equal("Saldo Lotti/Ubicazioni aperti", frm.Text)
            Assert.True(frm.grHllo.Columns("xx_ubicaz").Visible AndAlso frm.grHllo.Columns("xx_lottox").Visible)
            ' MIX1 has two balance rows, one per location, both on lot 7.
            Assert.Equal(2, frm.grHllo.Rows.Count)

            ' NIENTE has only a zero balance, so the form closes as soon as it opens.
            Assert.True(Chiusa(Apri(amb, "NIENTE", 1)))
            Assert.Empty(amb.App.Errori)
        End Using
    End Sub

    <Fact>
    Public Sub Conferma_LaSommaAssegnataDeveEssereLaQuantitaDaDistribuire()
        Using amb As New Ambiente
            Dim frm As FRMMGHLLO = Apri(amb, "LOT1", 10, 10)
            Scrivi(frm, 0, "11")
            ' 11 is more than the 10 to distribute, so the value is refused, reported once, and
            ' the cell goes back to 0.
            Assert.Contains("maggiore di 10.000", amb.App.Errori.Single)
            Assert.Equal(0D, frm.grvHllo.NTSGetCurrentDataRow!xx_qtaeva)
            Scrivi(frm, 0, "3")
            Scrivi(frm, 1, "5")
            frm.cmdConferma.PerformClick()
            ' 3 + 5 = 8 does not equal 10, so the confirm is refused and the form stays open.
            Assert.Contains("(8.000) deve essere uguale alla quantità consumata (10.000)", amb.App.Errori.Last)
            Assert.False(Chiusa(frm))

            ' The last quantity is still in the cell's editor when Conferma is pressed.
            frm.grHllo.Focus()
            frm.grHllo.CurrentCell = frm.grHllo.Rows(1).Cells("xx_qtaeva")
            frm.grHllo.BeginEdit(True)
            ' Typing 7 into the editing control without ending the edit checks that Conferma
            ' commits it, which makes 3 + 7 = 10.
            frm.grHllo.EditingControl.Text = "7"
            frm.cmdConferma.PerformClick()
            Assert.True(Chiusa(frm))
            ' The count stays at the two earlier errors, so this confirm added none.
            Assert.Equal(2, amb.App.Errori.Count)
            Assert.Equal({1, 2}, frm.dttRkOut.Rows.Cast(Of DataRow).Select(Function(r) CInt(r!xx_lotto)))
            Assert.Equal({3D, 7D}, frm.dttRkOut.Rows.Cast(Of DataRow).Select(Function(r) CDec(r!xx_qtaeva)))
            ' The entity takes the first row that has a quantity, which is lot 1.
            Assert.Equal(1, frm.oCleDocu.lHlloLotto)
            ' The quantity assigned to lot 1, not its net availability (4).
            Assert.Equal(3D, frm.oCleDocu.dHlloQuant)
            ' The lot-only article gives type 1; the lot-and-location article in the next test
            ' gives 3.
            Assert.Equal(1, frm.oCleDocu.nHlloTipoGestArt)
            Assert.False(frm.oCleDocu.bHlloAnnullato)
        End Using
    End Sub

    <Fact>
    Public Sub Conferma_SenzaQuantitaEDoppioClicRestituisconoLaRigaCorrente()
        Using amb As New Ambiente
            ' Nothing is typed, so the confirm returns the current row as it stands instead of
            ' checking the total of 5.
            Dim frm As FRMMGHLLO = Apri(amb, "MIX1", 5)
            frm.grHllo.CurrentCell = frm.grHllo.Rows(1).Cells("xx_lottox")
            frm.cmdConferma.PerformClick()
            Assert.True(Chiusa(frm))
            ' The returned quantity is 2, the row's own balance at B-02, not the 5 to distribute.
            Assert.Equal({7, "B-02", 2D, 3}, {frm.oCleDocu.lHlloLotto, frm.oCleDocu.strHlloUbicaz, frm.oCleDocu.dHlloQuant, frm.oCleDocu.nHlloTipoGestArt})
            Assert.Equal("B-02", frm.dttRkOut.Rows.Cast(Of DataRow).Single!xx_ubicaz)

            frm = Apri(amb, "LOT1", 10, 10)
            frm.grHllo.CurrentCell = frm.grHllo.Rows(3).Cells("xx_lottox")
            ' OnMouseDoubleClick is protected, so it is invoked through reflection to raise a left
            ' double-click on the grid.
            GetType(Control).GetMethod("OnMouseDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm.grHllo, {New MouseEventArgs(MouseButtons.Left, 2, 20, 60, 0)})
            Assert.True(Chiusa(frm))
            Assert.Equal(4, frm.oCleDocu.lHlloLotto)
            ' 3 is lot 4's seeded balance in phase 10.
            Assert.Equal(3D, frm.oCleDocu.dHlloQuant)
            Assert.Empty(amb.App.Errori)
        End Using
    End Sub

    <Fact>
    Public Sub AssegnaLotti_RiempieILottiNellOrdineProposto()
        Using amb As New Ambiente
            Dim frm As FRMMGHLLO = Apri(amb, "LOT1", 10, 10)
            frm.cmdAssegnaLotti.PerformClick()
            ' Lot 2 expires first (net 7), then lot 1; lot 3 has expired.
            Assert.Equal({3D, 7D, 0D, 0D}, frm.grHllo.Rows.Cast(Of DataGridViewRow).Select(Function(r) CDec(r.Cells("xx_qtaeva").Value)))
            frm.cmdAssegnaLotti.PerformClick()
            ' Pressing the button again after the lots are filled is refused with a single
            ' message.
            Assert.Contains("già state", amb.App.Errori.Single)
            frm.cmdConferma.PerformClick()
            Assert.True(Chiusa(frm))
            Assert.Equal({3D, 7D}, frm.dttRkOut.Rows.Cast(Of DataRow).Select(Function(r) CDec(r!xx_qtaeva)))

            ' In phase 0 LOT1 has only the expired lot 3, so nothing can be assigned and the first
            ' row keeps 0.
            frm = Apri(amb, "LOT1", 2, 0)
            frm.cmdAssegnaLotti.PerformClick()
            Assert.Contains("Nessun lotto", amb.App.Errori.Last)
            Assert.Equal(0D, frm.grHllo.Rows(0).Cells("xx_qtaeva").Value)
        End Using
    End Sub

    <Fact>
    Public Sub Annulla_NessunLottoEAnnullato()
        Using amb As New Ambiente
            Dim frm As FRMMGHLLO = Apri(amb, "LOT1", 10, 10)
            ' Nonzero values are set first so that the reset done by Annulla can be seen.
            frm.oCleDocu.lHlloLotto = 9
            frm.oCleDocu.dHlloQuant = 9
            frm.cmdAnnulla.PerformClick()
            Assert.True(Chiusa(frm))
            Assert.Equal(0, frm.oCleDocu.lHlloLotto)
            Assert.Equal(0D, frm.oCleDocu.dHlloQuant)
            Assert.True(frm.oCleDocu.bHlloAnnullato)
        End Using
    End Sub
End Class
