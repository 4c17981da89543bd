Imports SytaVan

''' <summary>
''' Drives the FRMDBLOMA form through an Ambiente: each test seeds a fresh database with Dati, opens
''' the form with Apri, works the grid grLoma and its buttons, then checks grid columns, the rows
''' saved in ttartico and the messages the TestApp collected. Modal pickers are answered by
''' AllaFinestra handlers, which must be registered before the click that opens them. Zooms and
''' input boxes take values queued on the TestApp beforehand, one per call, so the queue must be
''' filled before that call. Messaggio, Clic and Tasti push raw window messages to controls to
''' follow the mouse and keyboard paths that setting cell values would skip. Salvate renders each
''' saved row as pipe-joined text, so a whole save is compared in one assertion.
''' </summary>
Public Class FRMDBLOMATest

    ' Rows stored under key 1 by the production program: LOT1 (lot required, 10), MATR1 (serial
    ' number required), NOR1 (neither, phases 10 and 20). LOT1 has lots L-A, L-B, L-C in
    ' warehouse 1 with 4, 8 and 5 on hand; MATR1 serial numbers SN001, SN002 in stock.
    Private Sub Dati(ByVal amb As Ambiente)
        ' Seeds only when artico is empty, so the tests that call Dati and then Apri (which calls
        ' it again) never insert the rows twice. The ttartico rows take codvar2 1, 2, 3 and
        ' quantities 10, 1, 2; analotti gives L-A, L-B and L-C the lot numbers 1, 2, 3. SN003
        ' differs from the other serial numbers only by its last value, 0.
        If amb.Sql("SELECT 1 FROM artico").Rows.Count = 0 Then Execute(amb.Menu.oCleComm, "INSERT INTO artico VALUES ('01','LOT1','Farina','S','N'), ('01','MATR1','Motore','N','N'), ('01','NOR1','Olio','N','N');" &
            "INSERT INTO artfasi VALUES ('01','NOR1',10,'Taglio'), ('01','NOR1',20,'Montaggio'); INSERT INTO tabmaga VALUES ('01',1,'Centrale');" &
            "INSERT INTO analotti (codditt, alo_codart, alo_lotto, alo_lottox) VALUES ('01','LOT1',1,'L-A'), ('01','LOT1',2,'L-B'), ('01','LOT1',3,'L-C');" &
            "INSERT INTO lotcpro (codditt, lp_codart, lp_magaz, lp_fase, lp_lotto, lp_ubicaz, lp_esist) VALUES ('01','LOT1',1,0,1,'',4), ('01','LOT1',1,0,2,'',8), ('01','LOT1',1,0,3,'',5), ('01','NOR1',1,0,0,'B-02',2);" &
            "INSERT INTO anamatr VALUES ('01','MATR1','SN001',1,0,1), ('01','MATR1','SN002',1,0,1), ('01','MATR1','SN003',1,0,0);" &
            "INSERT INTO ttartico (codditt, instid, ar_codvar2, ar_codart, ar_descr, ar_scomin, ar_inesaur, ar_ripriord, ar_codvar1, ar_sublotto, ar_perragg) VALUES " &
            "('01',1,'1','LOT1','Farina',10,'S','N','1',1,'G'), ('01',1,'2','MATR1','Motore',1,'N','S','1',1,'G'), ('01',1,'3','NOR1','Olio',2,'N','N','2',1,'G')")
    End Sub

    ' Opens the form on the rows as the production program does (strChiamante: a caller that names itself).
    Private Function Apri(ByVal amb As Ambiente, Optional ByVal bMateriali As Boolean = False, Optional ByVal strChiamante As String = Nothing) As FRMDBLOMA
        Dati(amb)
        ' dPar1 is the key the rows are stored under (instid 1 in ttartico); bPar1 True opens the
        ' mode whose title is "Modifica scarichi".
        Dim oParam As New CLE__CLDP With {.dPar1 = 1, .bPar1 = bMateriali}
        ' Without a caller name the form goes through the menu like the production program, and
        ' the call returns once the form is shown.
        If strChiamante Is Nothing Then Return amb.Apri(Of FRMDBLOMA)(oParam)
        ' With a caller name the form is built here, so strChiamante is set after Init and before
        ' Show, ahead of the form's first display.
        Dim frm As New FRMDBLOMA
        Assert.True(frm.Init(amb.Menu, oParam, "01"))
        frm.strChiamante = strChiamante
        frm.Show()
        Ambiente.Attendi()
        Return frm
    End Function

    Private Function Colonna(ByVal frm As FRMDBLOMA, ByVal strCol As String) As Object()
        ' Values come in grid row order, so index 0 is the row with codvar2 '1', and rows added by
        ' a split come last.
        Return frm.grLoma.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(strCol).Value).ToArray
    End Function

    Private Function Salvate(ByVal amb As Ambiente) As String()
        ' Invariant culture makes 1.5 print as "1.5" on any locale, and a null ar_desint prints as
        ' empty, hence the trailing "|" in "1|LOT1|10|2|". The fourth field holds the lot number:
        ' 2 for L-B.
        Return amb.Sql("SELECT ar_codvar2, ar_codart, ar_scomin, ar_maxlotto, ar_desint FROM ttartico WHERE instid = 1 ORDER BY ar_codvar2").Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray.Select(Function(v) Convert.ToString(v, Globalization.CultureInfo.InvariantCulture)))).ToArray
    End Function

    ' A window message to ctl, as the message loop hands it on.
    Private Shared Sub Messaggio(ByVal ctl As Control, ByVal nMsg As Integer, ByVal nW As Integer, ByVal nL As Integer)
        ' WndProc is protected, so it is reached by reflection; the message skips the queue and is
        ' handled before Invoke returns.
        GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(ctl, {Message.Create(ctl.Handle, nMsg, New IntPtr(nW), New IntPtr(nL))})
    End Sub

    ' Types strTesto into the lot cell of row 1 as the keyboard does (one WM_CHAR a character);
    ' gives back what the cell's editor took.
    Private Function Digita(ByVal frm As FRMDBLOMA, ByVal strTesto As String) As String
        frm.grLoma.CurrentCell = frm.grLoma.Rows(0).Cells("xx_lottox")
        ' Editing must have started for EditingControl to exist; True selects the cell's text, so
        ' the typed characters replace it.
        frm.grLoma.BeginEdit(True)
        Dim ctl As Control = frm.grLoma.EditingControl
        For Each c As Char In strTesto
            ' One message per character, with the character code in wParam, so any length limit in
            ' the editor applies key by key.
            Messaggio(ctl, &H102, AscW(c), 0)
        Next
        ' Read before CancelEdit, which throws the typed text away and leaves the stored lot
        ' unchanged.
        Digita = ctl.Text
        frm.grLoma.CancelEdit()
    End Function

    Private Function Chiusa(ByVal frm As Form) As Boolean
        ' Pumps pending messages first, so a close started by a click has taken effect; a form
        ' that is only hidden also counts as closed.
        Ambiente.Attendi()
        Return frm.IsDisposed OrElse Not frm.Visible
    End Function

    <Fact>
    Public Sub Apertura_LottiEMatricoleOppureModificaScarichi()
        Using amb As New Ambiente
            Dim frm As FRMDBLOMA = Apri(amb)
            ' Rows appear in codvar2 order; the default mode shows the lot, serial and split
            ' buttons and the lot and serial columns, but hides the zoom button and the phase
            ' column ar_codvar3.
            Assert.Equal({"LOT1", "MATR1", "NOR1"}, Colonna(frm, "ar_codart"))
            Assert.True(frm.cmdLotti.Visible AndAlso frm.cmdMatricole.Visible AndAlso frm.cmdSpezzaLotto.Visible)
            Assert.False(frm.cmdZoom.Visible)
            Assert.True(frm.grLoma.Columns("xx_lottox").Visible AndAlso frm.grLoma.Columns("ar_desint").Visible)
            Assert.False(frm.grLoma.Columns("ar_codvar3").Visible)
            ' The lot and serial cells can be typed on the rows that need them only.
            frm.grLoma.CurrentCell = frm.grLoma.Rows(1).Cells("xx_lottox")
            Assert.True(frm.grLoma.Rows(1).Cells("xx_lottox").ReadOnly)
            Assert.False(frm.grLoma.Rows(1).Cells("ar_desint").ReadOnly)
            frm.grLoma.CurrentCell = frm.grLoma.Rows(0).Cells("xx_lottox")
            Assert.False(frm.grLoma.Rows(0).Cells("xx_lottox").ReadOnly)
            Assert.True(frm.grLoma.Rows(0).Cells("ar_desint").ReadOnly)

            ' With no caller name, the lot editor keeps 9 of the 12 characters; with the BSDBAVE2
            ' caller below, it keeps all 12.
            Assert.Equal("ABCDEFGHI", Digita(frm, "ABCDEFGHIJKL"))

            Execute(amb.Menu.oCleComm, "INSERT INTO anaditac VALUES ('01','S')")
            ' Dati skips its inserts, so this second form shows the same rows while the first form
            ' stays open until Dispose.
            frm = Apri(amb, True)
            Assert.Equal("Modifica scarichi", frm.Text)
            Assert.False(frm.cmdLotti.Visible OrElse frm.cmdMatricole.Visible OrElse frm.cmdSpezzaLotto.Visible)
            Assert.True(frm.cmdZoom.Visible)
            Assert.False({"xx_lottox", "ar_desint", "ar_inesaur", "ar_ripriord", "ar_codvar2"}.Any(Function(c) frm.grLoma.Columns(c).Visible))
            ' In this mode article and quantity can be edited, while the lot, serial and codvar2
            ' columns are hidden.
            Assert.False(frm.grLoma.Columns("ar_scomin").ReadOnly OrElse frm.grLoma.Columns("ar_codart").ReadOnly)

            frm = Apri(amb, False, "BSDBAVE2")
            Assert.Equal("ABCDEFGHIJKL", Digita(frm, "ABCDEFGHIJKL"))
            Assert.False(frm.cmdLotti.Visible OrElse frm.cmdMatricole.Visible OrElse frm.cmdSpezzaLotto.Visible)
            ' None of the checks above raised an error box.
            Assert.Empty(amb.App.Errori)
        End Using
    End Sub

    <Fact>
    Public Sub Lotti_UnLottoRiempieLaRiga()
        Using amb As New Ambiente
            Dim frm As FRMDBLOMA = Apri(amb)
            ' Registered before the click, because the picker is modal and PerformClick returns
            ' only after it closes; row 1 of the picker is L-B.
            Ambiente.AllaFinestra(Of FRMMGHLLO)(Sub(f)
                                                    f.grHllo.CurrentCell = f.grHllo.Rows(1).Cells("xx_lottox")
                                                    f.cmdConferma.PerformClick()
                                                End Sub)
            frm.cmdLotti.PerformClick()
            Assert.Equal({"L-B", "", ""}, Colonna(frm, "xx_lottox"))
            ' One lot takes the whole row: quantity 10 stays and L-B's number 2 is stored.
            Assert.Equal("1|LOT1|10|2|", Salvate(amb)(0))
            Assert.Empty(amb.App.Errori)
        End Using
    End Sub

    <Fact>
    Public Sub Lotti_PiuLottiDividonoLaRiga()
        Using amb As New Ambiente
            Dati(amb)
            ' 2.5 on row 1, so the two picked quantities 1.5 + 1 cover it exactly.
            Execute(amb.Menu.oCleComm, "UPDATE ttartico SET ar_scomin = 2.5 WHERE ar_codvar2 = '1'")
            Dim frm As FRMDBLOMA = Apri(amb)
            Ambiente.AllaFinestra(Of FRMMGHLLO)(Sub(f)
                                                    f.grHllo.CurrentCell = f.grHllo.Rows(0).Cells("xx_qtaeva")
                                                    f.grHllo.CurrentCell.Value = "1.5"
                                                    f.grHllo.CurrentCell = f.grHllo.Rows(1).Cells("xx_qtaeva")
                                                    f.grHllo.CurrentCell.Value = "1"
                                                    f.cmdConferma.PerformClick()
                                                End Sub)
            frm.cmdLotti.PerformClick()
            ' The picker hands the lots back by quantity: L-B (1) stays on the row, L-A (1.5) is split off.
            Assert.Equal({"L-B", "", "", "L-A"}, Colonna(frm, "xx_lottox"))
            ' 1 + 1.5 = 2.5, the row's quantity, now split between row 1 and the new row '4'.
            Assert.Equal({1D, 1D, 2D, 1.5D}, Colonna(frm, "ar_scomin").Select(Function(v) CDec(v)))
            Assert.Equal({"1|LOT1|1|2|", "2|MATR1|1|0|", "3|NOR1|2|0|", "4|LOT1|1.5|1|"}, Salvate(amb))
            Assert.Empty(amb.App.Errori)
        End Using
    End Sub

    <Fact>
    Public Sub Lotti_MessaggiDellEntityUnaVolta()
        Using amb As New Ambiente
            Dati(amb)
            ' Every lot gets an expiry date in the past, so the picker's automatic assignment
            ' finds none.
            Execute(amb.Menu.oCleComm, "UPDATE analotti SET alo_dtscad = '2020-01-31'")
            Dim frm As FRMDBLOMA = Apri(amb)
            Ambiente.AllaFinestra(Of FRMMGHLLO)(Sub(f)
                                                    f.cmdAssegnaLotti.PerformClick()
                                                    ' Cancelling after the failed assignment applies no
                                                    ' lot to the grid.
                                                    f.cmdAnnulla.PerformClick()
                                                End Sub)
            frm.cmdLotti.PerformClick()
            frm.grLoma.CurrentCell = frm.grLoma.Rows(0).Cells("xx_lottox")
            frm.grLoma.CurrentCell.Value = "ZZ-9"
            ' Leaving row 0 is what makes the form check the typed lot ZZ-9, which analotti lacks.
            frm.grLoma.CurrentCell = frm.grLoma.Rows(1).Cells("ar_desint")
            ' Once in the picker, once in the form.
            Assert.Equal(2, amb.App.Errori.Count)
            ' Checked by its start only; the picker's message continues past this text.
            Assert.StartsWith("Nessun lotto con disponibilità netta e non scaduto", amb.App.Errori(0))
            Assert.Equal("Articolo 'LOT1': il lotto 'ZZ-9' non esiste.", amb.App.Errori(1))
        End Using
    End Sub

    ' A click on a cell as the screen hands it on (button down and up).
    Private Shared Sub Clic(ByVal gr As DataGridView, ByVal nRiga As Integer, ByVal strCol As String)
        Dim rc As Rectangle = gr.GetCellDisplayRectangle(gr.Columns(strCol).Index, nRiga, False)
        For Each nMsg As Integer In {&H201, &H202}
            Messaggio(gr, nMsg, If(nMsg = &H201, 1, 0), (rc.Top + 5) << 16 Or (rc.Left + 5))
        Next
        Ambiente.Attendi()
    End Sub

    ' Keys typed as the screen hands them on: each one to the control that holds the focus, if any.
    Private Shared Sub Tasti(ByVal strTesto As String)
        For Each c As Char In strTesto
            Dim ctl As Control = Control.FromHandle(CType(GetType(Control).Assembly.GetType("System.Windows.Forms.XplatUI").GetMethod("GetFocus", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).Invoke(Nothing, Nothing), IntPtr))
            If ctl Is Nothing Then Continue For
            Messaggio(ctl, &H100, AscW(Char.ToUpper(c)), 0)
            Messaggio(ctl, &H102, AscW(c), 0)
        Next
    End Sub

    ' With LottoUnivoco, a lot already on row 1 is refused on leaving row 4 (by a click on a cell
    ' that takes no typing); after the message box the row takes the keys again, and the lot
    ' typed next is saved when the row is left.
    <Fact>
    Public Sub Lotti_DopoUnRifiutoLaRigaPrendeDiNuovoITasti()
        Using amb As New Ambiente
            Dati(amb)
            ' Row 1 gets lot 1 (L-A), and a fourth LOT1 row (codvar2 '4', quantity 1, no lot) is
            ' added at grid index 3.
            Execute(amb.Menu.oCleComm, "UPDATE ttartico SET ar_maxlotto = 1 WHERE ar_codvar2 = '1'; INSERT INTO ttartico (codditt, instid, ar_codvar2, ar_codart, ar_scomin, ar_inesaur, ar_ripriord, ar_codvar1, ar_sublotto) VALUES ('01',1,'4','LOT1',1,'S','N','1',1)")
            amb.Menu.SaveSettingBus("OPZIONI", ".", ".", "LottoUnivoco", "-1", "", "", "", "")
            Dim frm As FRMDBLOMA = Apri(amb)
            ' Error boxes now take the focus for 300 ms, so the grid loses the focus and must get
            ' it back.
            amb.App.Modali = True
            Clic(frm.grLoma, 3, "xx_lottox")
            Tasti("L-A")
            ' A click on a cell that takes no typing leaves row 4, which runs the check of L-A
            ' against row 1.
            Clic(frm.grLoma, 0, "ar_codart")
            Assert.Equal("Articolo 'LOT1': il lotto 'L-A' è già indicato su un'altra riga.", amb.App.Errori.Single)
            Clic(frm.grLoma, 3, "xx_lottox")
            ' Tasti sends keys to whatever control holds the focus, so L-B reaches the cell only
            ' if the row took the focus back.
            Tasti("L-B")
            Clic(frm.grLoma, 0, "ar_codart")
            Assert.Single(amb.App.Errori)
            ' Row '4' is saved with L-B's number 2, and no new error was raised.
            Assert.Equal("4|LOT1|1|2|", Salvate(amb)(3))
        End Using
    End Sub

    <Fact>
    Public Sub DividiLotto_PerLaQuantitaIndicata()
        Using amb As New Ambiente
            Dim frm As FRMDBLOMA = Apri(amb)
            ' Row 1 is MATR1, which is refused for a split.
            frm.grLoma.CurrentCell = frm.grLoma.Rows(1).Cells("ar_codart")
            frm.cmdSpezzaLotto.PerformClick()
            Assert.Contains("solo articoli gestiti a lotti", amb.App.Errori.Last)
            frm.grLoma.CurrentCell = frm.grLoma.Rows(0).Cells("ar_codart")
            ' Each value is taken by the input box of the click that follows it: "abc" gives no
            ' message and no split, "11" exceeds the row's 10, "1.2345" has too many decimals, and
            ' "3" splits.
            For Each strQta As String In {"abc", "11", "1.2345", "3"}
                amb.App.Input.Enqueue(strQta)
                frm.cmdSpezzaLotto.PerformClick()
            Next
            Assert.Equal({"E' possibile dividere solo articoli gestiti a lotti e non gestiti a matricole", "La quantità deve essere compresa tra 0 e 10.000", "La quantità indicata ha troppi decimali!"}, amb.App.Errori)
            Assert.Equal({"1", "2", "3", "4"}, Colonna(frm, "ar_codvar2"))
            ' 10 - 3 = 7 stays on row 1, and the new row '4' takes 3; neither row has a lot
            ' (fourth field 0).
            Assert.Equal({7D, 1D, 2D, 3D}, Colonna(frm, "ar_scomin").Select(Function(v) CDec(v)))
            Assert.Equal({"1|LOT1|7|0|", "2|MATR1|1|0|", "3|NOR1|2|0|", "4|LOT1|3|0|"}, Salvate(amb))
        End Using
    End Sub

    <Fact>
    Public Sub Conferma_ChiedeLottiEMatricoleMancanti_AnnullaNo()
        Using amb As New Ambiente
            Dim frm As FRMDBLOMA = Apri(amb)
            ' The first missing value reported is LOT1's lot, and the form stays open.
            frm.cmdConferma.PerformClick()
            Assert.Contains("numero di lotto tale valore non è stato imputato. Articolo 'LOT1'", amb.App.Errori.Last)
            Assert.False(Chiusa(frm))

            frm.grLoma.CurrentCell = frm.grLoma.Rows(0).Cells("xx_lottox")
            frm.grLoma.CurrentCell.Value = "L-C"
            frm.cmdConferma.PerformClick()
            Assert.Contains("numero di matricola tale valore non è stato imputato. Articolo 'MATR1'", amb.App.Errori.Last)
            Assert.False(Chiusa(frm))

            ' Matricole lists the serial numbers in stock of the row's article.
            frm.grLoma.CurrentCell = frm.grLoma.Rows(1).Cells("ar_desint")
            ' SN003 is not in the zoom's list, so ShowZoom returns Cancel and the serial cell
            ' stays empty.
            amb.App.Zoom.Enqueue("SN003")
            frm.cmdMatricole.PerformClick()
            Assert.Equal("", Colonna(frm, "ar_desint")(1))
            amb.App.Zoom.Enqueue("SN002")
            frm.cmdMatricole.PerformClick()
            ' The confirm closes with no new error: L-C is saved as 3 and SN002 goes into
            ' ar_desint.
            frm.cmdConferma.PerformClick()
            Assert.True(Chiusa(frm))
            Assert.Equal(2, amb.App.Errori.Count)
            Assert.Equal({"1|LOT1|10|3|", "2|MATR1|1|0|SN002", "3|NOR1|2|0|"}, Salvate(amb))
            ' bPar5 is False after Conferma and True after Annulla (below), which tells the two
            ' closes apart.
            Assert.False(frm.oCallParams.bPar5)

            frm = Apri(amb)
            frm.grLoma.CurrentCell = frm.grLoma.Rows(1).Cells("ar_desint")
            ' The reopened form reads SN002 back; clearing it and cancelling raises no
            ' serial-number message.
            frm.grLoma.CurrentCell.Value = ""
            frm.cmdAnnulla.PerformClick()
            Assert.True(Chiusa(frm))
            Assert.True(frm.oCallParams.bPar5)
            Assert.Equal(2, amb.App.Errori.Count)
        End Using
    End Sub

    <Fact>
    Public Sub Salva_LottoInesistenteOGiaUsatoRifiutato()
        Using amb As New Ambiente
            Dim frm As FRMDBLOMA = Apri(amb)
            frm.grLoma.CurrentCell = frm.grLoma.Rows(0).Cells("xx_lottox")
            frm.grLoma.CurrentCell.Value = "L-Z"
            frm.grLoma.CurrentCell = frm.grLoma.Rows(1).Cells("ar_desint")
            Assert.Equal("Articolo 'LOT1': il lotto 'L-Z' non esiste.", amb.App.Errori.Single)
            ' After the refusal the current cell stays on row 0.
            Assert.Equal(0, frm.grLoma.CurrentCell.RowIndex)
            frm.Close()

            ' With LottoUnivoco a lot goes on one row of its article; the split copies it all the same.
            amb.Menu.SaveSettingBus("OPZIONI", ".", ".", "LottoUnivoco", "-1", "", "", "", "")
            ' Row 1 is stored with lot 1, L-A.
            Execute(amb.Menu.oCleComm, "UPDATE ttartico SET ar_maxlotto = 1 WHERE ar_codvar2 = '1'")
            frm = Apri(amb)
            frm.grLoma.CurrentCell = frm.grLoma.Rows(0).Cells("ar_codart")
            amb.App.Input.Enqueue("4")
            ' Splitting 4 off row 1 copies its lot L-A onto the new row '4'.
            frm.cmdSpezzaLotto.PerformClick()
            Assert.Equal({"L-A", "", "", "L-A"}, Colonna(frm, "xx_lottox"))
            frm.grLoma.CurrentCell = frm.grLoma.Rows(3).Cells("xx_lottox")
            frm.grLoma.CurrentCell.Value = "L-B"
            ' Leaving row '4' saves L-B there, as number 2.
            frm.grLoma.CurrentCell = frm.grLoma.Rows(0).Cells("xx_lottox")
            frm.grLoma.CurrentCell.Value = "L-B"
            ' Row 0's L-B is already on row '4', so leaving row 0 raises the duplicate message.
            frm.grLoma.CurrentCell = frm.grLoma.Rows(1).Cells("ar_desint")
            Assert.Equal("Articolo 'LOT1': il lotto 'L-B' è già indicato su un'altra riga.", amb.App.Errori.Last)
            ' 10 - 4 = 6 stays on row 1 with lot 1 unchanged; row '4' holds 4 with lot 2.
            Assert.Equal({"1|LOT1|6|1|", "2|MATR1|1|0|", "3|NOR1|2|0|", "4|LOT1|4|2|"}, Salvate(amb))
            ' The refused lot leaves the row with its stored lot, and another lot is then taken.
            Assert.Equal("L-A", Colonna(frm, "xx_lottox")(0))
            frm.grLoma.CurrentCell = frm.grLoma.Rows(0).Cells("xx_lottox")
            frm.grLoma.CurrentCell.Value = "L-C"
            frm.grLoma.CurrentCell = frm.grLoma.Rows(1).Cells("ar_desint")
            ' L-C is on no other row, so it is saved as 3.
            Assert.Equal("1|LOT1|6|3|", Salvate(amb)(0))
        End Using
    End Sub

    <Fact>
    Public Sub Zoom_ArticoloEFaseInModificaScarichi()
        Using amb As New Ambiente
            Dim frm As FRMDBLOMA = Apri(amb, True)
            frm.grLoma.Focus()
            ' The phase is chosen first, while row 2 is still NOR1, whose artfasi phases are 10
            ' and 20; the article changes to LOT1 afterwards.
            frm.grLoma.CurrentCell = frm.grLoma.Rows(2).Cells("ar_codvar3")
            amb.App.Zoom.Enqueue("20")
            frm.cmdZoom.PerformClick()
            frm.grLoma.CurrentCell = frm.grLoma.Rows(2).Cells("ar_codart")
            amb.App.Zoom.Enqueue("LOT1")
            frm.cmdZoom.PerformClick()
            Assert.Equal({"LOT1", "20"}, {Colonna(frm, "ar_codart")(2), Colonna(frm, "ar_codvar3")(2)})
            ' The location column, once the user shows it, has its own zoom.
            frm.ar_ubicaz.Visible = True
            frm.grLoma.CurrentCell = frm.grLoma.Rows(2).Cells("ar_ubicaz")
            amb.App.Zoom.Enqueue("B-02")
            frm.cmdZoom.PerformClick()
            frm.cmdConferma.PerformClick()
            Assert.True(Chiusa(frm))
            ' Conferma saved all three zoomed values on the row with codvar2 '3'.
            Assert.Equal("LOT1|20|B-02", String.Join("|", amb.Sql("SELECT ar_codart, ar_codvar3, ar_ubicaz FROM ttartico WHERE ar_codvar2 = '3'").Rows(0).ItemArray))
            Assert.Empty(amb.App.Errori)
        End Using
    End Sub
End Class
