Imports System.IO
Imports System.Reflection
Imports SytaVan

Public Class FRMVEHLBCTest

    ' Customer 100 has orders 1 (payment 5, as the document) and 2 (payment 9): ART1 10 and
    ' ART2 5 of which 3 shipped; ART1 4; ART3 already shipped. Customer 200 has one order.
    Private Sub Dati(ByVal amb As Ambiente)
        ' All rows belong to firm '01', the company passed to Init in Apri. mo_quaeva is the
        ' shipped part, so ART3 in order 2 (2 of 2) has nothing left.
        For Each str As String In {
            "INSERT INTO artico (codditt, ar_codart, ar_descr) VALUES ('01','ART1','Vite'),('01','ART2','Dado'),('01','ART3','Rondella')",
            "INSERT INTO testord (codditt, td_tipork, td_anno, td_numord, td_datord, td_conto, td_codpaga, td_coddest) VALUES ('01','R',2024,1,'2024-03-01',100,5,1),('01','R',2024,2,'2024-03-05',100,9,1),('01','R',2024,3,'2024-03-06',200,5,1)",
            "INSERT INTO movord (codditt, mo_tipork, mo_anno, mo_numord, mo_riga, mo_codart, mo_quant, mo_quaeva, mo_datcons) VALUES ('01','R',2024,1,1,'ART1',10,0,'2024-04-01'),('01','R',2024,1,2,'ART2',5,3,'2024-04-01'),('01','R',2024,2,1,'ART1',4,0,'2024-04-10'),('01','R',2024,2,2,'ART3',2,2,'2024-04-10'),('01','R',2024,3,1,'ART1',7,0,'2024-04-10')",
            "INSERT INTO barcode VALUES ('01','8001','ART1',0,1),('01','8002','ART2',0,6),('01','8003','ART3',0,1)"}
            ' Each statement runs through the menu's shared connection before any form opens.
            Execute(amb.Menu.oCleComm, str)
        Next
    End Sub

    ' Opens the form as the document program does, for customer 100 (payment 5, destination 1).
    Private Function Apri(ByVal amb As Ambiente, Optional ByVal lConto As Integer = 100) As FRMVEHLBC
        ' Built directly rather than through amb.Apri, because Init takes the CLE__PATB with the
        ' customer and the document fields.
        Dim frm As New FRMVEHLBC
        ' Init must return True before the form is shown.
        Assert.True(frm.Init(amb.Menu, "FRMVEHLBC", New CLE__PATB With {.lContoCF = lConto, .nAnno = 5, .nEscomp = 1, .strTipo = "B", .strAlfpar = "N"}, "01"))
        frm.Show()
        Ambiente.Attendi()
        Return frm
    End Function

    Private Function Riga(ByVal frm As FRMVEHLBC, ByVal i As Integer) As DataRow
        ' Reads the data row at view index i of the grid.
        Return frm.grvHlbc.GetDataRow(i)
    End Function

    ' A read of the barcode reader: the code and its Enter.
    Private Sub Leggi(ByVal frm As FRMVEHLBC, ByVal strCod As String)
        frm.edBarcode.Text = strCod
        ' OnKeyDown is protected on Control, so reflection is used to send the Enter that makes
        ' the form act on the typed code; setting Text alone does nothing.
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm.edBarcode, {New KeyEventArgs(Keys.Enter)})
        Ambiente.Attendi()
    End Sub

    <Fact>
    Public Sub Apertura_RigheApertDelClienteColoratePerStato()
        Using amb As New Ambiente
            Dati(amb)
            Dim frm As FRMVEHLBC = Apri(amb)
            ' Three open rows for customer 100: order 1 ART1, order 1 ART2, and order 2 ART1. ART3
            ' is fully shipped and customer 200 is someone else.
            Assert.Equal(3, frm.grvHlbc.RowCount)
            ' Statuses follow the grid order: N for order 1 ART1, 2 for ART2, and 5 for order 2
            ' ART1.
            Assert.Equal({"N", "2", "5"}, Enumerable.Range(0, 3).Select(Function(i) CStr(Riga(frm, i)!xx_status)))
            ' Each status has its own backcolor_row: N is white, 2 is light yellow and 5 is grey.
            Assert.Equal({Color.White.ToArgb, Color.FromArgb(255, 255, 136).ToArgb, Color.FromArgb(192, 192, 192).ToArgb}, Enumerable.Range(0, 3).Select(Function(i) CInt(Riga(frm, i)!backcolor_row)))
            ' The ART2 residual is 5 ordered minus 3 shipped, which is 2.
            Assert.Equal(2D, Riga(frm, 1)!xx_qtares)
            ' As painted: the focused first row keeps its colour too.
            Using bmp As New Bitmap(frm.grHlbc.Width, frm.grHlbc.Height)
                frm.grHlbc.DrawToBitmap(bmp, New Rectangle(Point.Empty, bmp.Size))
                ' Samples a pixel 3 points inside column 1 of row i, clear of the border.
                Dim Colore As Func(Of Integer, Integer) = Function(i) bmp.GetPixel(frm.grHlbc.GetCellDisplayRectangle(1, i, False).Left + 3, frm.grHlbc.GetCellDisplayRectangle(1, i, False).Top + 3).ToArgb
                Assert.Equal({Riga(frm, 0)!backcolor_row, Riga(frm, 1)!backcolor_row}, {Colore(0), Colore(1)})
            End Using
            ' The barcode field stays hidden until reading is started.
            Assert.False(frm.edBarcode.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub Lettura_AcquisisceCancellaEAggiungeRigheSenzaOrdine()
        Using amb As New Ambiente
            Dati(amb)
            Dim frm As FRMVEHLBC = Apri(amb)
            ' Start shows the barcode field and disables the button panel until Termina.
            frm.cmdStart.PerformClick()
            Assert.True(frm.edBarcode.Visible)
            Assert.False(frm.pnButton.Enabled)
            Leggi(frm, "8001")
            Leggi(frm, "8001")
            ' Two reads of 8001 add 1 each to the first ART1 row, giving 2 and status "2".
            Assert.Equal(2D, Riga(frm, 0)!xx_quadaeva)
            Assert.Equal("2", Riga(frm, 0)!xx_status)
            ' ART3 has no open order row: a red row without order, and the cursor on it.
            Leggi(frm, "8003")
            Assert.Equal(4, frm.grvHlbc.RowCount)
            ' The new row is index 3. Order number 0 marks it as outside any order; it has
            ' quantity 1 and status "3".
            Assert.Equal({"ART3", "0", "1", "3"}, {CStr(Riga(frm, 3)!mo_codart), NTSCInt(Riga(frm, 3)!mo_numord).ToString, NTSCInt(Riga(frm, 3)!xx_quadaeva).ToString, CStr(Riga(frm, 3)!xx_status)})
            Assert.Equal(3, frm.grvHlbc.FocusedRowHandle)
            Leggi(frm, "9999")
            Assert.Contains("'9999' non trovato", amb.App.Errori.Last)

            ' XCANCX is a control code, not an article: it switches reading to removal.
            Leggi(frm, "XCANCX")
            Assert.Equal("Modalità CANCELLAZIONE", frm.lbTipo.Text)
            Leggi(frm, "8001")
            Leggi(frm, "8001")
            ' Only 2 had been read, so the third removal finds nothing left and reports it.
            Leggi(frm, "8001")
            Assert.Equal(0D, Riga(frm, 0)!xx_quadaeva)
            Assert.Contains("Nessuna quantità", amb.App.Errori.Last)
            Leggi(frm, "XINSEX")
            ' XINSEX switches back to adding, which is mode 1.
            Assert.Equal(1, frm.oCleDocu.nHlbcTipoOperaz)
            frm.cmdTermina.PerformClick()
            Assert.False(frm.edBarcode.Visible)
            Assert.True(frm.pnButton.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub Cancellazione_TogliePrimaDallaRigaSenzaOrdinePoiDallUltimaRiempita()
        Using amb As New Ambiente
            Dati(amb)
            Dim frm As FRMVEHLBC = Apri(amb)
            frm.cmdStart.PerformClick()
            ' ART1: order 1 takes 10, order 2 takes 4, the 15th read goes to a row without order.
            For n As Integer = 1 To 15
                Leggi(frm, "8001")
            Next
            Leggi(frm, "XCANCX")
            ' The first removal takes from the row without order: 1 becomes 0.
            Leggi(frm, "8001")
            Assert.Equal({10D, 4D, 0D}, {CDec(Riga(frm, 0)!xx_quadaeva), CDec(Riga(frm, 2)!xx_quadaeva), CDec(Riga(frm, 3)!xx_quadaeva)})
            Leggi(frm, "8001")
            ' The next removal takes from the last filled order row, order 2 (4 becomes 3), and
            ' leaves order 1 at 10.
            Assert.Equal({10D, 3D}, {CDec(Riga(frm, 0)!xx_quadaeva), CDec(Riga(frm, 2)!xx_quadaeva)})
        End Using
    End Sub

    <Fact>
    Public Sub Lettura_QuantitaDelBarcodeEDerogaAlResiduo()
        Using amb As New Ambiente
            Dati(amb)
            ' BarcodeConQta makes a read add the barcode's own quantity instead of 1.
            amb.Menu.SaveSettingBus("Bsveboll", "Opzioni", ".", "BarcodeConQta", "-1", "", "", "", "")
            Dim frm As FRMVEHLBC = Apri(amb)
            frm.cmdStart.PerformClick()
            ' A pack of 6 on a residual of 2: the rest goes to a row without order.
            Leggi(frm, "8002")
            Assert.Equal(2D, Riga(frm, 1)!xx_quadaeva)
            ' 6 read against a residual of 2: 2 go to row 1 and the other 4 go to a new row
            ' without order at index 3.
            Assert.Equal(4D, Riga(frm, 3)!xx_quadaeva)
            ' Closed so the second option is read fresh by the next opening.
            frm.Close()

            ' BarcodeDerogaQta lets a row take more than its residual, so all 6 go to row 1 and no
            ' extra row is added.
            amb.Menu.SaveSettingBus("Bsveboll", "Opzioni", ".", "BarcodeDerogaQta", "-1", "", "", "", "")
            frm = Apri(amb)
            frm.cmdStart.PerformClick()
            Leggi(frm, "8002")
            Assert.Equal(6D, Riga(frm, 1)!xx_quadaeva)
            Assert.Equal(3, frm.grvHlbc.RowCount)
        End Using
    End Sub

    <Fact>
    Public Sub CancellaRiga_SoloRigheSenzaOrdine()
        Using amb As New Ambiente
            Dati(amb)
            ' Customer 300 has no orders, so the grid is empty and there is nothing to delete.
            Dim frm As FRMVEHLBC = Apri(amb, 300)
            frm.cmdCancellaRiga.PerformClick()
            Assert.Equal("Nessuna riga da cancellare", amb.App.Errori.Last)
            frm.Close()

            frm = Apri(amb)
            ' The cursor is on an order row, and only rows without an order may be deleted.
            frm.cmdCancellaRiga.PerformClick()
            Assert.Contains("senza riferimento all'ordine", amb.App.Errori.Last)
            frm.cmdStart.PerformClick()
            ' Reading ART3 creates row 3 without an order, which is the row to delete.
            Leggi(frm, "8003")
            frm.cmdTermina.PerformClick()
            frm.grHlbc.CurrentCell = frm.grHlbc.Rows(3).Cells("mo_codart")
            ' The queued No keeps the row; the queued Yes afterwards deletes it.
            amb.App.Risposte.Enqueue(DialogResult.No)
            frm.cmdCancellaRiga.PerformClick()
            Assert.Equal(4, frm.grvHlbc.RowCount)
            amb.App.Risposte.Enqueue(DialogResult.Yes)
            frm.cmdCancellaRiga.PerformClick()
            Ambiente.Attendi()
            Assert.Equal(3, frm.grvHlbc.RowCount)
            ' The SELDOC table behind the grid loses the row as well.
            Assert.Equal(3, frm.dsHlbc.Tables("SELDOC").Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub Terminale_ComandoOrdiniPreferenzialiNomeChiestoELog()
        Using amb As New Ambiente
            Dati(amb)
            Dim strFile As String = Path.Combine(amb.Dir, "term.txt")
            ' The command writes the file anew; the old file must be gone before it runs.
            Dim strCmd As String = Path.Combine(amb.Dir, "scarica.sh")
            ' The script writes the file only when it does not already exist, so reading ART2
            ' would show that the old file was left in place.
            File.WriteAllText(strCmd, "#!/bin/sh" & vbLf & "[ -e " & strFile & " ] || printf 'cod;qta\nART1;3\n8003;2\nNOPE;1\n' > " & strFile & vbLf)
            Process.Start("chmod", "+x " & strCmd).WaitForExit()
            File.WriteAllText(strFile, "cod;qta" & vbLf & "ART2;2" & vbLf)
            ' The file name is asked for and answered from the FileScelti queue. Type X takes both
            ' the code ART1 and the barcode 8003, the header line is skipped, and the file is
            ' deleted after reading.
            For Each kv In {({"TermFileName", Path.Combine(amb.Dir, "?term.txt")}), ({"TermExecute", "-1"}), ({"TermCommand", strCmd}), ({"TermFileType", "S"}), ({"TermFieldSep", ";"}),
                            ({"TermCodartPos", "1"}), ({"TermQuantPos", "2"}), ({"TermDescr", "0"}), ({"TermTipoArt", "X"}), ({"TermIgnoreFirstRow", "-1"}), ({"TermDeleteAfter", "-1"})}
                amb.Menu.SaveSettingBus("BSVEBOLL", "Terminale", ".", kv(0), kv(1), " ", "", "", "")
            Next
            amb.Menu.SaveSettingBus("Bsveboll", "Opzioni", ".", "SelezionaOrdiniPreferenziali", "-1", "", "", "", "")
            Dim frm As FRMVEHLBC = Apri(amb)
            amb.App.FileScelti.Enqueue(strFile)
            ' The queued zoom answer picks order 2 as the preferred order.
            amb.App.Zoom.Enqueue("2")
            ' Ctrl+K on the form starts the terminal import; OnKeyDown is protected, so it is
            ' invoked through reflection.
            GetType(Form).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, {New KeyEventArgs(Keys.K Or Keys.Control)})
            Ambiente.Attendi()
            Assert.Empty(amb.App.Errori)
            ' ART1 goes to the preferred order 2 first; ART2 of the old file is not read.
            Assert.Equal({0D, 0D, 3D, 2D}, Enumerable.Range(0, 4).Select(Function(i) CDec(Riga(frm, i)!xx_quadaeva)))
            Assert.Equal(1, Riga(frm, 2)!xx_prefer)
            Assert.Equal("ART3", Riga(frm, 3)!mo_codart)
            Assert.False(File.Exists(strFile))
            Assert.Equal({"Riga 4: articolo 'NOPE' non trovato: NOPE;1"}, File.ReadAllLines(frm.oCleDocu.LogFileName))
        End Using
    End Sub

    <Fact>
    Public Sub Terminale_TracciatoFissoEFileMancante()
        Using amb As New Ambiente
            Dati(amb)
            Dim strFile As String = Path.Combine(amb.Dir, "fisso.txt")
            ' Article in columns 1-4, quantity in 5-9 with a decimal comma, divided by 10.
            File.WriteAllLines(strFile, {"ART100025", "ART2   x", "ART1015,5"})
            For Each kv In {({"TermFileName", strFile}), ({"TermCodartStart", "1"}), ({"TermCodartStop", "4"}), ({"TermQuantStart", "5"}), ({"TermQuantStop", "9"}),
                            ({"TermDivQuant", "10"}), ({"TermDescr", "0"}), ({"TermDecimalSep", ","})}
                amb.Menu.SaveSettingBus("BSVEBOLL", "Terminale", ".", kv(0), kv(1), " ", "", "", "")
            Next
            Dim frm As FRMVEHLBC = Apri(amb)
            frm.cmdTerminale.PerformClick()
            Ambiente.Attendi()
            ' Both ART1 lines add to the first ART1 row: 2.5 + 1.55 = 4.05.
            Assert.Equal(2.5D + 1.55D, CDec(Riga(frm, 0)!xx_quadaeva))
            Assert.Equal({"Riga 2: valore non valido: ART2   x"}, File.ReadAllLines(frm.oCleDocu.LogFileName))

            ' A missing file stops the import; the rows stay on screen.
            File.Delete(strFile)
            frm.cmdTerminale.PerformClick()
            Ambiente.Attendi()
            Assert.Contains("non esiste", amb.App.Errori.Last)
            ' The three rows loaded at opening stay on screen.
            Assert.Equal(3, frm.grvHlbc.RowCount)
        End Using
    End Sub

    <Fact>
    Public Sub DaLista_AggiungeOToglieLeLettureDellaListaScelta()
        Using amb As New Ambiente
            Dati(amb)
            ' List 7 holds 3 of 8001, 2 of 8003 and 1 of the unknown 9999.
            Execute(amb.Menu.oCleComm, "INSERT INTO listbarc VALUES ('01',7,'Mattina','2024-05-02')")
            Execute(amb.Menu.oCleComm, "INSERT INTO rlistbarc VALUES ('01',7,1,'8001',3),('01',7,2,'8003',2),('01',7,3,'9999',1)")
            Dim frm As FRMVEHLBC = Apri(amb)
            ' The handler is registered before the click and drives the list window when it opens;
            ' cancelling changes no row.
            Ambiente.AllaFinestra(Of FRMMGSELI)(Sub(f) f.cmdAnnulla.PerformClick())
            frm.cmdDaLista.PerformClick()
            Assert.Equal(3, frm.grvHlbc.RowCount)

            Ambiente.AllaFinestra(Of FRMMGSELI)(Sub(f)
                                           f.grListe.CurrentCell = f.grListe.Rows(0).Cells(0)
                                           f.cmdConferma.PerformClick()
                                       End Sub)
            frm.cmdDaLista.PerformClick()
            Assert.Equal(3D, Riga(frm, 0)!xx_quadaeva)
            ' 8003 has no open order row, so ART3 gets a row without order.
            Assert.Equal({"ART3", "3"}, {CStr(Riga(frm, 3)!mo_codart), CStr(Riga(frm, 3)!xx_status)})
            Assert.Equal("Barcode non trovati: 9999", amb.App.Errori.Last)

            Ambiente.AllaFinestra(Of FRMMGSELI)(Sub(f)
                                           f.grListe.CurrentCell = f.grListe.Rows(0).Cells(0)
                                           ' ckStorna makes the same list take its quantities away
                                           ' again, bringing both rows back to 0.
                                           f.ckStorna.Checked = True
                                           f.cmdConferma.PerformClick()
                                       End Sub)
            frm.cmdDaLista.PerformClick()
            Assert.Equal({0D, 0D}, {CDec(Riga(frm, 0)!xx_quadaeva), CDec(Riga(frm, 3)!xx_quadaeva)})
        End Using
    End Sub

    <Fact>
    Public Sub ConfermaEAnnulla_RigheDaEvadereONiente()
        Using amb As New Ambiente
            Dati(amb)
            ' The object is kept so its oParam can be read after confirming.
            Dim oPatb As New CLE__PATB With {.lContoCF = 100, .nAnno = 5, .nEscomp = 1, .strAlfpar = "N"}
            Dim frm As New FRMVEHLBC
            frm.Init(amb.Menu, "FRMVEHLBC", oPatb, "01")
            frm.Show()
            Ambiente.Attendi()
            ' Beyond the residual (4) the row is refused and the user stays on it.
            frm.grHlbc.CurrentCell = frm.grHlbc.Rows(2).Cells("xx_quadaeva")
            frm.grHlbc.CurrentCell.Value = "9"
            frm.grHlbc.CurrentCell = frm.grHlbc.Rows(0).Cells("xx_quadaeva")
            Ambiente.Attendi()
            Assert.Contains("quantità residua", amb.App.Errori.Last)
            Assert.Equal(2, frm.grvHlbc.FocusedRowHandle)
            frm.grHlbc.CurrentCell.Value = "4"
            ' Row 1: nothing to ship but closed ("S") below its residual, so it goes too.
            frm.grHlbc.CurrentCell = frm.grHlbc.Rows(1).Cells("xx_flevasdaeva")
            frm.grHlbc.CurrentCell.Value = "S"
            frm.grHlbc.CurrentCell = frm.grHlbc.Rows(0).Cells("xx_quadaeva")
            Ambiente.Attendi()
            Assert.Equal("4", Riga(frm, 1)!xx_status)
            ' Confirm returns the rows to ship as a DataTable in oParam, with order, row, close
            ' flag and quantity.
            frm.cmdConferma.PerformClick()
            Ambiente.Attendi()
            Dim dtt As DataTable = CType(oPatb.oParam, DataTable)
            Assert.Equal({"1/2/S/0", "2/1/C/4"}, dtt.Rows.Cast(Of DataRow).Select(Function(r) r!mo_numord & "/" & r!mo_riga & "/" & r!xx_flevasdaeva & "/" & CInt(r!xx_quadaeva)))

            frm = Apri(amb)
            ' A value set before cancelling shows that Annulla clears oParam to Nothing.
            frm.oParam.oParam = "prima"
            frm.cmdAnnulla.PerformClick()
            Assert.Null(frm.oParam.oParam)
        End Using
    End Sub

End Class
