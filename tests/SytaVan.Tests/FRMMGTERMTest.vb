Imports SytaVan

Public Class FRMMGTERMTest

    ''' <summary>
    ''' Opens the form with program name BSVEBOLL, the same rp_liv1 that Valore filters on, so what
    ''' the form saves is what the tests read back.
    ''' </summary>
    Private Function Apri(ByVal amb As Ambiente) As FRMMGTERM
        Return amb.Apri(Of FRMMGTERM)(New CLE__CLDP With {.strNomProg = "BSVEBOLL"})
    End Function

    Private Function Valore(ByVal amb As Ambiente, ByVal strLayout As String, ByVal strChiave As String) As String
        ' Reads one saved value from regprog by layout level (rp_liv2) and key, with both passed
        ' as query parameters @p0 and @p1.
        Dim dtt As DataTable = amb.Sql("SELECT rp_valore FROM regprog WHERE rp_liv1 = 'BSVEBOLL' AND rp_liv2 = @p0 AND rp_chiave = @p1", strLayout, strChiave)
        ' A missing key gives Nothing rather than an empty string, so a test can tell a deleted
        ' key (Assert.Null) from a blank value.
        Return If(dtt.Rows.Count = 0, Nothing, NTSCStr(dtt.Rows(0)(0)))
    End Function

    ' Chooses a column from the list in the row for new entries of a column grid, by the text
    ' it shows, as the user does.
    Friend Shared Sub ScegliColonna(ByVal gr As NTSGrid, ByVal strCol As String, ByVal strDescr As String)
        gr.Focus()
        ' The last grid row is taken to be the row for new entries, so each call adds a new column
        ' rather than changing an existing one.
        gr.CurrentCell = gr.Rows(gr.Rows.Count - 1).Cells(strCol)
        gr.BeginEdit(True)
        ' BeginEdit creates the editing control, and the cast needs the column to be a combo
        ' column, otherwise CType throws.
        Dim cb As ComboBox = CType(gr.EditingControl, ComboBox)
        ' FindStringExact returns -1 when no item has exactly this text, which leaves nothing
        ' selected.
        cb.SelectedIndex = cb.FindStringExact(strDescr)
        ' EndEdit commits the choice to the cell. Every UI step in these tests is then followed by
        ' Ambiente.Attendi before any state is checked.
        gr.EndEdit()
        Ambiente.Attendi()
    End Sub

    ' Leaves the current row for the row of new entries, which validates it.
    Friend Shared Sub LasciaRiga(ByVal gr As NTSGrid)
        ' Cell 0 of the last row is used only as a target to move to, so the row being left goes
        ' through validation.
        gr.CurrentCell = gr.Rows(gr.Rows.Count - 1).Cells(0)
        Ambiente.Attendi()
    End Sub

    <Fact>
    Public Sub Apertura_MostraIlPredefinitoSalvatoOIValoriDelDesigner()
        Using amb As New Ambiente
            ' With regprog still empty, the first opening shows the designer values: fixed mode,
            ' and article start 1.
            Dim frm As FRMMGTERM = Apri(amb)
            Assert.Equal("(Predefinito)", frm.cbImpostaFile.Text)
            Assert.True(frm.opFixed.Checked)
            Assert.True(frm.ckDescrizione.Checked)
            Assert.Equal("1", frm.edArtDa.Text)
            ' The position field stays disabled because fixed mode is on;
            ' Controlli_AbilitazioniScelteDeiFileEAnnulla shows delimited mode turning it on.
            Assert.False(frm.edPosArt.Enabled)
            ' The form is closed before the settings are written, so the next Apri loads them from
            ' regprog.
            frm.Close()

            ' All keys go under level "Terminale", the layout the combo shows as "(Predefinito)".
            ' File type S and type-art B come back as opDelim and opBarcode, and the packed
            ' Import01 string comes back as the import fields and two grid rows.
            For Each kv In {({"TermFileName", "/tmp/term.txt"}), ({"TermFileType", "S"}), ({"TermFieldSep", " "}), ({"TermCodartPos", "2"}), ({"TermTipoArt", "B"}), ({"Import01", "0||0|imp.txt|0|0|0|0|0|0|S|;|.|0|1|1|0|1|1|0|art-1-0-1$qta-2-0-1"})}
                amb.Menu.SaveSettingBus("BSVEBOLL", "Terminale", ".", kv(0), kv(1), " ", "...", "...", "...")
            Next
            frm = Apri(amb)
            Assert.Equal("/tmp/term.txt", frm.edNomeFile.Text)
            Assert.True(frm.opDelim.Checked)
            Assert.False(frm.opFixed.Checked)
            Assert.Equal(" ", frm.edSepField.Text)
            Assert.Equal("2", frm.edPosArt.Text)
            Assert.True(frm.opBarcode.Checked)
            Assert.Equal("imp.txt", frm.edNomeFileI.Text)
            Assert.Equal(".", frm.edDecSepI.Text)
            ' Rows.Count - 1 leaves out the row for new entries, which leaves the two columns
            ' loaded from Import01.
            Assert.Equal(2, frm.grImport.Rows.Count - 1)
            ' Row 1 is the second stored column, so grid rows follow the stored order.
            Assert.Equal("qta", frm.grImport.Rows(1).Cells("xx_nomei").Value)
        End Using
    End Sub

    <Fact>
    Public Sub Conferma_SalvaTuttoERiaprendoSiVedonoGliStessiValori()
        Using amb As New Ambiente
            Dim frm As FRMMGTERM = Apri(amb)
            frm.edNomeFile.Text = "/tmp/term.txt"
            frm.opDelim.Checked = True
            frm.edSepField.Text = "|"
            frm.edPosArt.Text = "1"
            frm.edPosDescr.Text = "2"
            frm.edPosQua.Text = "3"
            frm.ckDatcons.Checked = True
            frm.edPosDatcons.Text = "4"
            frm.edNomeFileI.Text = "imp.txt"
            ' Each pick adds a row in the import grid: "Articolo" and then "Quantità", the first
            ' committed by the second pick's move.
            ScegliColonna(frm.grImport, "xx_nomei", "Articolo")
            ScegliColonna(frm.grImport, "xx_nomei", "Quantità")
            ' Leaving the row validates "Quantità"; without this the second column would not be
            ' committed before the save.
            LasciaRiga(frm.grImport)
            frm.edNomeFileE.Text = "exp.txt"
            ScegliColonna(frm.grExport, "xx_nomee", "Articolo")
            LasciaRiga(frm.grExport)
            ' Set to False so the round trip proves that a cleared box is stored, and not just the
            ' checked state.
            frm.ckRimuoviVbcrlf.Checked = False
            ' cmdOk saves and closes. The check on the next lines accepts either a disposed form
            ' or a hidden one.
            frm.cmdOk.PerformClick()
            Ambiente.Attendi()
            Assert.Empty(amb.App.Errori)
            Assert.True(frm.IsDisposed OrElse Not frm.Visible)
            ' Delimited mode clears the fixed positions, the start of the delivery date included.
            Assert.Equal("0", Valore(amb, "Terminale", "TermDatconsStart"))
            ' An unused discount keeps the neutral divisor.
            Assert.Equal("1", Valore(amb, "Terminale", "TermDivScont2"))

            frm = Apri(amb)
            Assert.Equal("/tmp/term.txt", frm.edNomeFile.Text)
            Assert.True(frm.opDelim.Checked)
            Assert.Equal("|", frm.edSepField.Text)
            Assert.Equal("3", frm.edPosQua.Text)
            Assert.True(frm.ckDatcons.Checked)
            Assert.Equal("4", frm.edPosDatcons.Text)
            Assert.Equal("imp.txt", frm.edNomeFileI.Text)
            ' Select("", "xx_posi") sorts the rows by position. The grid texts "Articolo" and
            ' "Quantità" are stored as the names "art" and "qta".
            Assert.Equal({"art", "qta"}, frm.oCleDocu.dttImport.Select("", "xx_posi").Select(Function(r) CStr(r!xx_nomei)))
            ' Positions are numbered 1 and 2 in the order the columns were picked.
            Assert.Equal({1, 2}, frm.oCleDocu.dttImport.Select("", "xx_posi").Select(Function(r) CInt(r!xx_posi)))
            Assert.Equal("exp.txt", frm.edNomeFileE.Text)
            Assert.Equal(1, frm.oCleDocu.dttExport.Rows.Count)
            Assert.False(frm.ckRimuoviVbcrlf.Checked)
        End Using
    End Sub

    <Fact>
    Public Sub Salva_RifiutaIDatiErratiENonScriveNulla()
        Using amb As New Ambiente
            Dim frm As FRMMGTERM = Apri(amb)
            ' cmdAggiorna saves without closing, so the same form is used for each refusal in
            ' turn.
            frm.cmdAggiorna.PerformClick()
            Assert.Contains("Nome di file obbligatorio", amb.App.Errori.Last)

            frm.edNomeFile.Text = "/tmp/term.txt"
            ' A decimal separator of "x" is refused; the next step puts back "," so that check
            ' passes.
            frm.edDecSep.Text = "x"
            frm.cmdAggiorna.PerformClick()
            Assert.Contains("decimale", amb.App.Errori.Last)

            frm.edDecSep.Text = ","
            frm.ckExecute.Checked = True
            frm.cmdAggiorna.PerformClick()
            Assert.Contains("Comando da eseguire obbligatorio", amb.App.Errori.Last)
            ' Unchecked again so the command check does not fail the steps below.
            frm.ckExecute.Checked = False

            ' Fixed positions: the first discount overlaps the article code.
            frm.edArtDa.Text = "1" : frm.edArtA.Text = "10"
            ' Article 1-10, description 11-30 and quantity 31-40 do not overlap, so only the
            ' discount below causes a refusal.
            frm.edDescrDa.Text = "11" : frm.edDescrA.Text = "30"
            frm.edQuantDa.Text = "31" : frm.edQuantA.Text = "40"
            frm.ckSconto1.Checked = True
            frm.edSc1Da.Text = "5" : frm.edSc1A.Text = "8"
            ' The error count is kept so the overlap check can be shown to add exactly one error.
            Dim nErr As Integer = amb.App.Errori.Count
            frm.cmdAggiorna.PerformClick()
            Assert.Equal(nErr + 1, amb.App.Errori.Count)

            ' After four refused saves regprog is still empty: a failed check writes nothing at
            ' all.
            Assert.Equal(0, amb.Sql("SELECT * FROM regprog").Rows.Count)
            ' 41-45 starts past the quantity end (40), so nothing overlaps and the save goes
            ' through with no new error.
            frm.edSc1Da.Text = "41" : frm.edSc1A.Text = "45"
            frm.cmdAggiorna.PerformClick()
            Assert.Equal(nErr + 1, amb.App.Errori.Count)
            Assert.Equal("41", Valore(amb, "Terminale", "TermScont1Start"))
        End Using
    End Sub

    <Fact>
    Public Sub Layout_AggiungiCambiaEdElimina()
        Using amb As New Ambiente
            Dim frm As FRMMGTERM = Apri(amb)
            frm.edNomeFile.Text = "/tmp/predef.txt"
            frm.edDescrDa.Text = "11" : frm.edDescrA.Text = "20"
            frm.edQuantDa.Text = "21" : frm.edQuantA.Text = "30"
            frm.edArtA.Text = "10"
            ' The two queued inputs answer the name prompt twice: "Pal 1" has a space and is
            ' refused with an info message, then "Pal01" is taken.
            amb.App.Input.Enqueue("Pal 1")
            amb.App.Input.Enqueue("Pal01")
            frm.cmdAggiungi.PerformClick()
            Assert.Contains("spazi", amb.App.Info.Last)
            Assert.Equal("Pal01", frm.cbImpostaFile.Text)
            ' The new layout starts with an empty file name, not the one typed for the default
            ' layout.
            Assert.Equal("", frm.edNomeFile.Text)
            frm.edNomeFile.Text = "/tmp/pal.txt"
            frm.edArtA.Text = "5"
            frm.edDescrDa.Text = "6" : frm.edDescrA.Text = "9"
            frm.edQuantDa.Text = "10" : frm.edQuantA.Text = "12"
            frm.cmdAggiorna.PerformClick()
            ' A named layout is stored under rp_liv2 "Terminale_" plus its name.
            Assert.Equal("/tmp/pal.txt", Valore(amb, "Terminale_Pal01", "TermFileName"))

            ' SelectedValue is the rp_liv2 level, and changing it reloads the fields from that
            ' layout's keys.
            frm.cbImpostaFile.SelectedValue = "Terminale"
            Assert.Equal("/tmp/predef.txt", frm.edNomeFile.Text)
            frm.cbImpostaFile.SelectedValue = "Terminale_Pal01"
            Assert.Equal("/tmp/pal.txt", frm.edNomeFile.Text)

            ' The queued Yes answers the delete confirmation.
            amb.App.Risposte.Enqueue(DialogResult.Yes)
            frm.cmdCancella.PerformClick()
            Assert.Contains("'Pal01'", amb.App.Info.Last)
            Assert.Null(Valore(amb, "Terminale_Pal01", "TermFileName"))
            Assert.Equal("(Predefinito)", frm.cbImpostaFile.Text)
            ' Once Pal01 is deleted, the default layout is the only combo item.
            Assert.Equal(1, frm.cbImpostaFile.Items.Count)
        End Using
    End Sub

    <Fact>
    Public Sub Griglie_NumeranoDopoLeRigheSalvateERifiutanoLaColonnaGiaConfigurata()
        Using amb As New Ambiente
            ' The export layout is saved beforehand with two columns, art at position 1 and qta at
            ' position 2.
            amb.Menu.SaveSettingBus("BSVEBOLL", "Terminale", ".", "Export01", "0||0|exp.txt|0|0|S|;|0|1|1|0|1|1|0|0|art-1-0-1$qta-2-0-1", " ", "...", "...", "...")
            Dim frm As FRMMGTERM = Apri(amb)
            ' Page index 1 is the export page.
            frm.tcImport.SelectedTabPageIndex = 1
            ScegliColonna(frm.grExport, "xx_nomee", "Descrizione")
            ScegliColonna(frm.grExport, "xx_nomee", "Colli")
            ' Picked columns are numbered after the saved ones: Descrizione gets 3 and Colli gets
            ' 4, read here as name plus position.
            Assert.Equal({"art1", "qta2", "des3", "col4"}, frm.oCleDocu.dttExport.Select("", "xx_pose").Select(Function(r) CStr(r!xx_nomee) & CStr(r!xx_pose)))
            ' The list of a row opens on the row's own column.
            frm.grExport.CurrentCell = frm.grExport.Rows(2).Cells("xx_nomee")
            frm.grExport.BeginEdit(True)
            Assert.Equal("Descrizione", frm.grExport.EditingControl.Text)
            ' Picking "Articolo" in the new row repeats the column already in row 0.
            ScegliColonna(frm.grExport, "xx_nomee", "Articolo")
            LasciaRiga(frm.grExport)
            Assert.Contains("già stata configurata", amb.App.Errori.Single)
            ' Rows 0-3 hold the four columns. The refused row at index 4 keeps the cursor instead
            ' of letting it move on to the new-entries row.
            Assert.Equal(4, frm.grExport.CurrentCell.RowIndex)
        End Using
    End Sub

    <Fact>
    Public Sub Controlli_AbilitazioniScelteDeiFileEAnnulla()
        Using amb As New Ambiente
            Dim frm As FRMMGTERM = Apri(amb)
            ' The command button is enabled only while ckExecute is checked.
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
            frm.opBarcode.Checked = True
            Assert.True(frm.ckBarcodeConfez.Enabled)
            frm.opCodart.Checked = True
            Assert.False(frm.ckBarcodeConfez.Enabled)
            frm.ckMatricI.Checked = True
            Assert.True(frm.edMatricI.Enabled)
            ' Checking the serial-number import box forces ckTipoRigaI on and locks it.
            Assert.True(frm.ckTipoRigaI.Checked)
            Assert.False(frm.ckTipoRigaI.Enabled)

            ' The queued path is the choice the file dialog returns.
            amb.App.FileScelti.Enqueue("/tmp/cmd.exe")
            frm.cmdCommand.PerformClick()
            Assert.Equal("/tmp/cmd.exe", frm.lbCommand.Text)
            ' With nothing queued, no file is chosen and the name stays empty.
            frm.cmdNomeFile.PerformClick()
            Assert.Equal("", frm.edNomeFile.Text)
            amb.App.FileScelti.Enqueue("/tmp/dati.txt")
            frm.cmdNomeFile.PerformClick()
            Assert.Equal("/tmp/dati.txt", frm.edNomeFile.Text)

            ' Cancel closes the form, and the check below shows regprog untouched.
            frm.cmdAnnulla.PerformClick()
            Ambiente.Attendi()
            Assert.True(frm.IsDisposed OrElse Not frm.Visible)
            Assert.Equal(0, amb.Sql("SELECT * FROM regprog").Rows.Count)
        End Using
    End Sub

End Class
