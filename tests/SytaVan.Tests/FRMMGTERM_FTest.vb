Imports SytaVan

Public Class FRMMGTERM_FTest

    ''' <summary>
    ''' Uses the same program name as FRMMGTERM, so both forms read and write the same regprog rows.
    ''' </summary>
    Private Function Apri(ByVal amb As Ambiente) As FRMMGTERM_F
        Return amb.Apri(Of FRMMGTERM_F)(New CLE__CLDP With {.strNomProg = "BSVEBOLL"})
    End Function

    Private Function Valore(ByVal amb As Ambiente, ByVal strChiave As String) As String
        ' Only the default layout "Terminale" is read here, since only that layout is checked in
        ' these tests.
        Dim dtt As DataTable = amb.Sql("SELECT rp_valore FROM regprog WHERE rp_liv1 = 'BSVEBOLL' AND rp_liv2 = 'Terminale' AND rp_chiave = @p0", strChiave)
        Return If(dtt.Rows.Count = 0, Nothing, NTSCStr(dtt.Rows(0)(0)))
    End Function

    ' A fixed layout that passes every check: article 1-10, description 11-30, quantity 31-40.
    Private Sub Valido(ByVal frm As Object)
        frm.edNomeFile.Text = "/tmp/term.txt"
        frm.edArtDa.Text = "1" : frm.edArtA.Text = "10"
        frm.edDescrDa.Text = "11" : frm.edDescrA.Text = "30"
        frm.edQuantDa.Text = "31" : frm.edQuantA.Text = "40"
    End Sub

    <Fact>
    Public Sub Apertura_MostraCiòCheSalvaFRMMGTERMEViceversa()
        Using amb As New Ambiente
            ' FRMMGTERM saves first, to show that FRMMGTERM_F reads its settings.
            Dim frmT As FRMMGTERM = amb.Apri(Of FRMMGTERM)(New CLE__CLDP With {.strNomProg = "BSVEBOLL"})
            Valido(frmT)
            ' opCodartBarcodeCodarfo comes back in FRMMGTERM_F as cbCampi value "A".
            frmT.opCodartBarcodeCodarfo.Checked = True
            frmT.cmdAggiorna.PerformClick()
            frmT.Close()
            ' An export layout is added straight to regprog after the first form is closed.
            amb.Menu.SaveSettingBus("BSVEBOLL", "Terminale", ".", "Export01", "0||0|exp.txt|0|0|S|;|0|1|1|0|1|1|0|0|art-1-0-1", " ", "...", "...", "...")

            Dim frm As FRMMGTERM_F = Apri(amb)
            Assert.Equal("A", frm.cbCampi.SelectedValue)
            Assert.Equal("/tmp/term.txt", frm.edNomeFile.Text)
            Assert.Equal("11", frm.edDescrDa.Text)
            Assert.True(frm.opFixed.Checked)
            Assert.False(frm.ckRimuoviVbcrlf.Checked)
            ' Choosing "D" and confirming leaves TermTipoArt at "A", yet FRMMGTERM reopened shows
            ' opCodarfo and still has the quantity end 40 saved earlier.
            frm.cbCampi.SelectedValue = "D"
            frm.cmdOk.PerformClick()
            Ambiente.Attendi()
            Assert.Empty(amb.App.Errori)
            Assert.Equal("A", Valore(amb, "TermTipoArt"))

            frmT = amb.Apri(Of FRMMGTERM)(New CLE__CLDP With {.strNomProg = "BSVEBOLL"})
            Assert.True(frmT.opCodarfo.Checked)
            Assert.Equal("40", frmT.edQuantA.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Conferma_RifiutaNellOrdineENonScriveNulla_PoiSalvaTuttoEChiude()
        Using amb As New Ambiente
            Dim frm As FRMMGTERM_F = Apri(amb)
            ' Confirming the blank form fails first on the missing file name.
            frm.cmdOk.PerformClick()
            Assert.Contains("Nome di file obbligatorio", amb.App.Errori.Last)

            Valido(frm)
            frm.edDecSep.Text = "x"
            frm.cmdOk.PerformClick()
            Assert.Contains("'.' (punto) o ','", amb.App.Errori.Last)
            frm.edDecSep.Text = "."

            ' A description start of 5 falls inside article 1-10. It gives the third error, one
            ' per confirm so far.
            frm.edDescrDa.Text = "5"
            frm.cmdOk.PerformClick()
            Assert.Equal(3, amb.App.Errori.Count)
            frm.edDescrDa.Text = "11"

            ' In delimited mode, a description position equal to the article position is refused.
            frm.opDelim.Checked = True
            frm.edPosArt.Text = "1" : frm.edPosDescr.Text = "1" : frm.edPosQua.Text = "2"
            frm.cmdOk.PerformClick()
            Assert.Contains("descrizione non deve essere uguale alla posizione del campo articolo", amb.App.Errori.Last)
            frm.edPosDescr.Text = "3"

            ' Page index 2 is the import page. With it selected, the import file name is checked
            ' too, and a fifth refusal still writes nothing.
            frm.tcImport.SelectedTabPageIndex = 2
            frm.cmdOk.PerformClick()
            Assert.Contains("Importazione: Nome di file obbligatorio", amb.App.Errori.Last)
            Assert.Equal(0, amb.Sql("SELECT * FROM regprog").Rows.Count)
            frm.tcImport.SelectedTabPageIndex = 0

            ' A delivery date start left by an earlier fixed layout is cleared in delimited mode.
            amb.Menu.SaveSettingBus("BSVEBOLL", "Terminale", ".", "TermDatconsStart", "5", " ", "...", "...", "...")
            ' This confirm passes, so the error count stays at the five refusals above and the
            ' form closes.
            frm.cmdOk.PerformClick()
            Ambiente.Attendi()
            Assert.Equal(5, amb.App.Errori.Count)
            Assert.True(frm.IsDisposed OrElse Not frm.Visible)
            Assert.Equal("S", Valore(amb, "TermFileType"))
            Assert.Equal("3", Valore(amb, "TermDescrPos"))
            Assert.Equal(".", Valore(amb, "TermDecimalSep"))
            Assert.Equal("0", Valore(amb, "TermDatconsStart"))
            Assert.Equal("1", Valore(amb, "TermDivScont2"))
            ' With no export columns configured, Export01 is saved as an empty value.
            Assert.Equal("", Valore(amb, "Export01"))
        End Using
    End Sub

    <Fact>
    Public Sub Griglie_NumeranoLaPosizioneERifiutanoLaColonnaGiaConfigurata()
        Using amb As New Ambiente
            Dim frm As FRMMGTERM_F = Apri(amb)
            frm.tcImport.SelectedTabPageIndex = 1
            ' Each pick numbers the new row's xx_pose after the rows above it: 1, then 2.
            FRMMGTERMTest.ScegliColonna(frm.grExport, "xx_nomee", "Articolo")
            Assert.Equal(1, frm.grvExport.NTSGetCurrentDataRow()!xx_pose)
            FRMMGTERMTest.ScegliColonna(frm.grExport, "xx_nomee", "Quantità")
            Assert.Equal(2, frm.grvExport.NTSGetCurrentDataRow()!xx_pose)
            ' A second "Articolo" repeats row 0 and is refused when the row is left.
            FRMMGTERMTest.ScegliColonna(frm.grExport, "xx_nomee", "Articolo")
            FRMMGTERMTest.LasciaRiga(frm.grExport)
            Assert.Contains("già stata configurata", amb.App.Errori.Single)
            ' The cursor stays on the refused row 2, which is then given the column "des"
            ' directly.
            Assert.Equal(2, frm.grExport.CurrentCell.RowIndex)
            frm.grExport.CurrentCell = frm.grExport.Rows(2).Cells("xx_nomee")
            frm.grExport.CurrentCell.Value = "des"

            ' In the import grid any number of rows may be left "(Nessuno)".
            frm.tcImport.SelectedTabPageIndex = 2
            ' Two "(Nessuno)" rows in a row are both accepted, and the second still gets position
            ' 2.
            FRMMGTERMTest.ScegliColonna(frm.grImport, "xx_nomei", "(Nessuno)")
            FRMMGTERMTest.ScegliColonna(frm.grImport, "xx_nomei", "(Nessuno)")
            Assert.Equal(2, frm.grvImport.NTSGetCurrentDataRow()!xx_posi)
            FRMMGTERMTest.ScegliColonna(frm.grImport, "xx_nomei", "Articolo")
            ' The second "Articolo" import row is the duplicate.
            FRMMGTERMTest.ScegliColonna(frm.grImport, "xx_nomei", "Articolo")
            FRMMGTERMTest.LasciaRiga(frm.grImport)
            ' Only one more error is added, for the repeated import article, on top of the one
            ' from the export grid.
            Assert.Equal(2, amb.App.Errori.Count)
            ' Rows 0-1 are "(Nessuno)" and row 2 is the first "Articolo", so the refused duplicate
            ' keeps the cursor at 3.
            Assert.Equal(3, frm.grImport.CurrentCell.RowIndex)
        End Using
    End Sub

    <Fact>
    Public Sub Controlli_AbilitazioniScelteDeiFileEAnnulla()
        Using amb As New Ambiente
            Dim frm As FRMMGTERM_F = Apri(amb)
            Assert.False(frm.cmdCommand.Enabled)
            frm.ckExecute.Checked = True
            Assert.True(frm.cmdCommand.Enabled)
            Assert.True(frm.ckSilent.Enabled)
            frm.opDelim.Checked = True
            Assert.False(frm.opFixed.Checked)
            Assert.True(frm.edSepField.Enabled)
            Assert.True(frm.edPosArt.Enabled)
            Assert.False(frm.edArtDa.Enabled)
            frm.ckPrezzo.Checked = True
            Assert.True(frm.edPosPre.Enabled)
            Assert.True(frm.edDivPrezzo.Enabled)
            ' cbCampi "C" enables ckBarcodeConfez, and "B" disables it again.
            frm.cbCampi.SelectedValue = "C"
            Assert.True(frm.ckBarcodeConfez.Enabled)
            frm.cbCampi.SelectedValue = "B"
            Assert.False(frm.ckBarcodeConfez.Enabled)
            frm.ckExecuteI.Checked = True
            Assert.True(frm.cmdCommandI.Enabled)
            frm.opDelimI.Checked = True
            Assert.True(frm.edSepFieldI.Enabled)
            ' xx_luni is not visible once import is delimited.
            Assert.False(frm.xx_luni.Visible)

            amb.App.FileScelti.Enqueue("/tmp/cmd.exe")
            frm.cmdCommand.PerformClick()
            Assert.Equal("/tmp/cmd.exe", frm.lbCommand.Text)
            frm.tcImport.SelectedTabPageIndex = 1
            ' Nothing is queued, so no file is chosen and the export name stays empty.
            frm.cmdNomeFileE.PerformClick()
            Assert.Equal("", frm.edNomeFileE.Text)
            amb.App.FileScelti.Enqueue("/tmp/exp.txt")
            frm.cmdNomeFileE.PerformClick()
            Assert.Equal("/tmp/exp.txt", frm.edNomeFileE.Text)

            frm.cmdAnnulla.PerformClick()
            Ambiente.Attendi()
            Assert.True(frm.IsDisposed OrElse Not frm.Visible)
            Assert.Equal(0, amb.Sql("SELECT * FROM regprog").Rows.Count)
        End Using
    End Sub

End Class
