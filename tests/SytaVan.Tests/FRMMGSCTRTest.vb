Imports SytaVan

''' <summary>
''' Each test seeds the data through Dati, opens FRMMGSCTR through Apri, drives it with toolbar
''' clicks and field edits, then checks the schetrasp table and the ctlPar1 table handed back.
''' </summary>
Public Class FRMMGSCTRTest

    ' Document B/2024/A/12 of account 1001 (destination 1 only), carrier 7; the company; states.
    Private Sub Dati(ByVal amb As Ambiente)
        amb.Sql("INSERT INTO tabditt (codditt, dt_ragsoc, dt_indir, dt_citta, dt_stato) VALUES ('01', 'Syta Srl', 'Via Roma 1', 'Milano', 'IT')")
        amb.Sql("INSERT INTO anagra (codditt, an_conto, an_descr1, an_indir, an_citta, an_stato) VALUES ('01', 1001, 'Rossi Spa', 'Via Po 2', 'Torino', 'IT')")
        amb.Sql("INSERT INTO destdiv (codditt, dd_conto, dd_coddest, dd_nomdest, dd_inddest, dd_locdest) VALUES ('01', 1001, 1, 'Rossi Magazzino', 'Via Dora 5', 'Torino')")
        amb.Sql("INSERT INTO tabstat VALUES ('01', 'IT', 'Italia'), ('01', 'FR', 'Francia')")
        amb.Sql("INSERT INTO tabvett (codditt, tb_codvett, tb_desvett, tb_albovett) VALUES ('01', 7, 'Veloce Trasporti', 'GE/123')")
        amb.Sql("INSERT INTO testa VALUES ('01', 'B', 2024, 'A', 12, '2024-03-01', 1001, 1, 0, 0, 7, 0)")
    End Sub

    ' Opens the document's sheet as the document program does: its sheet and header from the database.
    Private Function Apri(ByVal amb As Ambiente, ByVal oPar As CLE__CLDP) As FRMMGSCTR
        ' ctlPar1 carries the saved sheet, which is empty until a sheet has been saved, so the
        ' first opening starts a new sheet.
        oPar.ctlPar1 = amb.Sql("SELECT * FROM schetrasp WHERE codditt = '01' AND et_numdoc = 12")
        oPar.ctlPar1.TableName = "SCHETRASP"
        oPar.ctlPar2 = amb.Sql("SELECT * FROM testa WHERE codditt = '01' AND et_numdoc = 12")
        oPar.ctlPar2.TableName = "TESTA"
        Return amb.Apri(Of FRMMGSCTR)(oPar)
    End Function

    Private Function Scheda(ByVal amb As Ambiente) As DataTable
        Return amb.Sql("SELECT * FROM schetrasp")
    End Function

    <Fact>
    Public Sub Apertura_NuovaSchedaOQuellaSalvata_ConLaPropostaDelLuogoDiScarico()
        Using amb As New Ambiente
            Dati(amb)
            ' The city saved under RECENT is proposed as Torino in edEt_compcitt on a new sheet.
            amb.Menu.SaveSettingBus("BSVEBOLL", "RECENT", ".", "RecentCittàSchetrasp", "Torino", " ", "NS.", "NS.", "...")
            ' dPar3 becomes the sheet's et_peso, 12.5.
            Dim oPar As New CLE__CLDP With {.strNomProg = "BSVEBOLL", .dPar2 = 5, .dPar3 = 12.5D}
            Dim frm As FRMMGSCTR = Apri(amb, oPar)
            ' An Added row means a new sheet, not one read from schetrasp.
            Assert.Equal(DataRowState.Added, frm.dsSctr.Tables("SCHETRASP").Rows(0).RowState)
            Assert.Equal("Syta Srl", frm.edEt_commrs1.Text)
            Assert.Equal("Via Po 2", frm.edEt_lsind.Text)
            Assert.Equal("Veloce Trasporti", frm.lbXx_vettcod.Text)
            Assert.Contains("12/A", frm.lbXx_riferim.Text)
            Assert.Equal(12.5D, CDec(frm.dsSctr.Tables("SCHETRASP").Rows(0)!et_peso))
            Assert.Equal("Torino", frm.edEt_compcitt.Text)
            ' Closing a new sheet asks whether to save it; with no answer queued the save goes
            ' ahead, so the sheet reaches schetrasp and comes back in ctlPar1.
            frm.Close()
            Ambiente.Attendi()
            Assert.Equal("Salvare le modifiche apportate alla scheda di trasporto?", amb.App.Info.Single)
            Assert.Equal("Syta Srl", oPar.ctlPar1.Rows(0)!et_commrs1)
            Assert.Equal(1, Scheda(amb).Rows.Count)

            ' The company's proposal for the unloading place, from a delivery document or an order:
            ' the document's destination 1 (there is no destination 2), or the company.
            For Each p In {({"BSVEBOLL", "D1", "X", "Via Dora 5"}), ({"BSVEBOLL", "D2", "X", "Via Dora 5"}), ({"BSORGSOR", "D", "D", "Via Roma 1"})}
                ' et_lstipo is reset to C before each opening, so the type shown must come from
                ' the proposal setting.
                amb.Sql("UPDATE schetrasp SET et_lstipo = 'C'")
                amb.Menu.SaveSettingBus(p(0), "OPZIONI", ".", "ScheTraspPropostaLuogoScarico", p(1), " ", "NS.", "NS.", "...")
                ' The saved sheet is reopened each time and closing saves it again, which keeps
                ' the table at one row.
                frm = Apri(amb, New CLE__CLDP With {.strNomProg = p(0)})
                Assert.Equal(p(2), frm.cbEt_lstipo.SelectedValue)
                Assert.Equal(p(3), frm.edEt_lsind.Text)
                Assert.StartsWith(If(p(0) = "BSORGSOR", "Ordine", "Documento"), frm.lbXx_riferim.Text)
                frm.Close()
            Next
            ' The last closing stored the order program's proposal D over the C written before it.
            Assert.Equal("D", Scheda(amb).Rows(0)!et_lstipo)
            Assert.Equal(1, Scheda(amb).Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub PartiEZoom_SalvaERestituisceLaScheda()
        Using amb As New Ambiente
            Dati(amb)
            Dim oPar As New CLE__CLDP With {.strNomProg = "BSVEBOLL"}
            Dim frm As FRMMGSCTR = Apri(amb, oPar)
            ' Choosing type C fills the sheet with account 1001's name and code; type X fills it
            ' with destination 1.
            frm.cbEt_commtipo.SelectedValue = "C"
            Assert.Equal("Rossi Spa", frm.edEt_commrs1.Text)
            Assert.Equal("1001", frm.edEt_commcod.Text)
            frm.cbEt_caritipo.SelectedValue = "X"
            Assert.Equal("Rossi Magazzino", frm.edEt_carirs1.Text)
            Assert.Equal("1", frm.edEt_caridest.Text)
            ' A typed state code is looked up in tabstat, which gives Francia for FR.
            frm.edEt_propstat.Text = "FR"
            Assert.Equal("Francia", frm.lbXx_propstat.Text)
            ' The tab page and the focus pick edEt_lsstat as the field that the zoom fills; the
            ' Zoom queue supplies FR as the chosen value.
            frm.tsSctr.SelectedTabPageIndex = 4
            frm.edEt_lsstat.Focus()
            amb.App.Zoom.Enqueue("FR")
            frm.tlbZoom.PerformClick()
            Assert.Equal("FR", frm.edEt_lsstat.Text)
            Assert.Equal("Francia", frm.lbXx_lsstat.Text)
            frm.edEt_compilat.Text = "Mario Bianchi"
            frm.tlbSalva.PerformClick()
            Dim dr As DataRow = Scheda(amb).Rows(0)
            ' NTSCStr turns every value into a string so the row can be compared with string
            ' literals.
            Assert.Equal({"C", "1001", "1", "FR", "FR", "Mario Bianchi"}, {dr!et_commtipo, dr!et_commcod, dr!et_caridest, dr!et_propstat, dr!et_lsstat, dr!et_compilat}.Select(Function(o) NTSCStr(o)))

            frm.tlbEsci.PerformClick()
            Ambiente.Attendi()
            Assert.True(frm.IsDisposed)
            Assert.Equal(1, amb.App.Info.Count)
            ' Exiting returns the saved sheet through ctlPar1.
            Assert.Equal("Mario Bianchi", oPar.ctlPar1.Rows(0)!et_compilat)
        End Using
    End Sub

    <Fact>
    Public Sub Ripristina_Cancella_Nuovo_Esci()
        Using amb As New Ambiente
            Dati(amb)
            Dim oPar As New CLE__CLDP With {.strNomProg = "BSVEBOLL"}
            Dim frm As FRMMGSCTR = Apri(amb, oPar)
            ' Saving first gives Ripristina a stored sheet, so the edited address goes back to the
            ' company's Via Roma 1.
            frm.tlbSalva.PerformClick()
            frm.edEt_commind.Text = "Via Nuova 3"
            frm.tlbRipristina.PerformClick()
            Assert.Equal("Via Roma 1", frm.edEt_commind.Text)
            frm.tlbNuovo.PerformClick()
            ' Nuovo with a sheet already saved leaves a single sheet row.
            Assert.Equal(1, frm.dsSctr.Tables("SCHETRASP").Rows.Count)

            ' Answering No to the delete question keeps the row; the next Cancella, with no answer
            ' queued, deletes it.
            amb.App.Risposte.Enqueue(DialogResult.No)
            frm.tlbCancella.PerformClick()
            Assert.Equal(1, Scheda(amb).Rows.Count)
            frm.tlbCancella.PerformClick()
            Assert.Equal(0, Scheda(amb).Rows.Count)
            ' With no sheet left the tab strip is hidden, and Ripristina then raises no error.
            Assert.False(frm.tsSctr.Visible)
            Assert.Equal(0, frm.dsSctr.Tables("SCHETRASP").Rows.Count)
            frm.tlbRipristina.PerformClick()
            Assert.Empty(amb.App.Errori)

            ' Nuovo builds a fresh sheet again with the company proposed.
            frm.tlbNuovo.PerformClick()
            Assert.True(frm.tsSctr.Visible)
            Assert.Equal("Syta Srl", frm.edEt_commrs1.Text)
            ' Answering No to the save question on exit stores nothing, so ctlPar1 comes back
            ' empty.
            amb.App.Risposte.Enqueue(DialogResult.No)
            frm.tlbEsci.PerformClick()
            Ambiente.Attendi()
            Assert.True(frm.IsDisposed)
            Assert.Equal(0, oPar.ctlPar1.Rows.Count)
            Assert.Equal(0, Scheda(amb).Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub ProprietarioNonDefinito_ESalvataggioRifiutato()
        Using amb As New Ambiente
            Dati(amb)
            Dim frm As FRMMGSCTR = Apri(amb, New CLE__CLDP With {.strNomProg = "BSVEBOLL"})
            ' Owner type N disables the owner fields, and type M enables them again.
            frm.cbEt_proptipo.SelectedValue = "N"
            Assert.False(frm.edEt_proprs1.Enabled)
            Assert.False(frm.edEt_propmail.Enabled)
            frm.cbEt_proptipo.SelectedValue = "M"
            Assert.True(frm.edEt_proprs1.Enabled)

            ' A save the database refuses keeps the form open with the sheet.
            amb.Sql("DROP TABLE schetrasp")
            frm.Close()
            Ambiente.Attendi()
            Assert.False(frm.IsDisposed)
            Assert.NotEmpty(amb.App.Errori)
            Assert.Equal(DataRowState.Added, frm.dsSctr.Tables("SCHETRASP").Rows(0).RowState)
        End Using
    End Sub

End Class
