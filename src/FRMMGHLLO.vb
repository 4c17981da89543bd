' Shows the open lot and location balances of one article so the user can pick one row or spread a
' quantity over several, then writes the choice back onto the CLEMGDOCU entity and closes. Init
' creates that entity, or InitEntity attaches one supplied by the caller. On Load the article is
' classed as lot-managed, location-managed or both, which sets the visible columns and the title,
' and then Apri fills dsHllo through HlloApri. The LOTCPRO table of dsHllo, dQtaTot and dttRkOut
' are shared by the buttons. Confirm and Cancel leave their result in the entity's Hllo fields and
' the bHlloAnnullato flag.
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports SytaVan.CLN__STD


Public Class FRMMGHLLO
    Inherits SytaVan.FRM__CHIL
    Public oCleDocu As CLEMGDOCU
    Public oCallParams As CLE__CLDP
    Public dsHllo As New DataSet
    Public dcHllo As New BindingSource
    Public strParent As String = ""
    ''' <summary>
    ''' Quantity the assigned rows must add up to. Load turns zero or a negative value into
    ''' 999999999 before InitControls passes it to the quantity column.
    ''' </summary>
    Public dQtaTot As Decimal = 0

    ''' <summary>
    ''' After Confirm this holds every row with a quantity to assign, or only the current row when
    ''' none was assigned, with the columns of LOTCPRO.
    ''' </summary>
    Public dttRkOut As New DataTable

    ' Init builds the controls: without this constructor the designer-generated class would
    ' build them here too, and Init would add a second set.
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Returns False when the entity cannot be created or its Init fails. The company defaults to
    ''' the application's one when Ditta is empty.
    ''' </summary>
    Public Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "", Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean
        oMenu = Menu
        oApp = oMenu.App
        oCallParams = Param
        If Ditta <> "" Then
            DittaCorrente = Ditta
        Else
            DittaCorrente = oApp.Ditta
        End If

        'Variabile x GestCtl
        GctlTipoDoc = ""

        InitializeComponent()
        ' Set after InitializeComponent, so the designer size becomes the smallest size the form
        ' can take.
        Me.MinimumSize = Me.Size

        'Istanzio l'entity
        Dim strErr As String = "", vEntity As Object = Nothing
        If Not NTSIstanziaDll(oApp.ServerDir, oApp.NetDir, "BNMGDOCU", "BEMGDOCU", vEntity, strErr, False) Then
            oApp.MsgBoxErr(oApp.Tr(Me, 130086828294429425, "ERRORE in fase di creazione Entity:" & vbCrLf & strErr))
            Return False
        Else
            oCleDocu = CType(vEntity, CLEMGDOCU)
        End If
        bRemoting = Menu.Remoting("BNMGDOCU", strRemoteServer, strRemotePort)

        'Mi aggancio agli eventi lanciati dall'ennty
        AddHandler oCleDocu.RemoteEvent, AddressOf GestisciEventiEntity

        ' The handler is attached first, so events raised during the entity's Init already reach
        ' this form.
        If oCleDocu.Init(oApp, oScript, oMenu.oCleComm, "", bRemoting, strRemoteServer, strRemotePort) = False Then Return False

        Return True

    End Function

    Public Overridable Sub InitControls()
        ' The setup is bracketed by the two InitControlsBeginEndInit calls, and the closing call
        ' still runs when the Try block has logged an error.
        InitControlsBeginEndInit(Me, False)

        Try
            'Imposto il criterio di ricerca sugli zoom
            grvHllo.NTSSetParam(oMenu, oApp.Tr(Me, 130086828516148175, "Lotti ubicazioni"))
            xx_ubicaz.NTSSetParamSTR(oMenu, oApp.Tr(Me, 128883227376545229, "Ubicazione"), 0)
            xx_lottox.NTSSetParamSTR(oMenu, oApp.Tr(Me, 128883227376701482, "Lotto"), 50)
            xx_descr.NTSSetParamSTR(oMenu, oApp.Tr(Me, 128883227376857735, "Descr."), 0)
            xx_codalf.NTSSetParamSTR(oMenu, oApp.Tr(Me, 128883227377013988, "Ident."), 0)
            xx_esist.NTSSetParamNUM(oMenu, oApp.Tr(Me, 128883227377170241, "Esistenza"), oApp.FormatQta)
            xx_dispnetta.NTSSetParamNUM(oMenu, oApp.Tr(Me, 128883227377326494, "Dispon. netta"), oApp.FormatQta)
            xx_dtprep.NTSSetParamDATA(oMenu, oApp.Tr(Me, 128883227377482747, "Data prep."))
            xx_dtscad.NTSSetParamDATA(oMenu, oApp.Tr(Me, 128883227377639000, "Data scad."))
            xx_note.NTSSetParamSTR(oMenu, oApp.Tr(Me, 128883227377795253, "Note"), 0)
            xx_disponibilita.NTSSetParamNUM(oMenu, oApp.Tr(Me, 128883227377951506, "Disponibilità"), oApp.FormatQta)
            ' dQtaTot is passed to the quantity column too, which is why Load sets it before
            ' calling InitControls.
            xx_qtaeva.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130699320496623205, "Qta da assegnare"), oApp.FormatQta, , , dQtaTot)

            edCodart.NTSSetParamTabe(oMenu, oApp.Tr(Me, 128883227380451554, "Cod. articolo"), 1)
            edFase.NTSSetParamTabe(oMenu, oApp.Tr(Me, 128883227380920313, "Cod. articolo"), 2)
            ' Ties the phase field to the article field.
            edFase.ArtiPerFase = edCodart
            edMagaz.NTSSetParamTabe(oMenu, oApp.Tr(Me, 128883227381389072, "Cod. articolo"), 200)


            'Disabilito tutti i txt
            edCodart.Enabled = False
            edMagaz.Enabled = False
            edFase.Enabled = False

            ' Runs last, so a script sees the controls fully configured.
            NTSScriptExec("InitControls", Me)

        Catch ex As Exception
            Dim strErr As String = GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile)
        End Try

        InitControlsBeginEndInit(Me, True)
    End Sub

    ''' <summary>
    ''' Used instead of Init when the caller already owns an entity; FormClosed detaches the same
    ''' handler from it.
    ''' </summary>
    Public Overridable Sub InitEntity(ByRef cleDocu As CLEMGDOCU)
        oCleDocu = cleDocu
        AddHandler oCleDocu.RemoteEvent, AddressOf GestisciEventiEntity
    End Sub

    Public Overridable Sub Apri()
        Try
            ' When HlloApri reports failure the form closes without binding anything.
            If oCleDocu.HlloApri(DittaCorrente, dsHllo) = False Then
                Me.Close()
                Exit Sub
            End If
            ' Clearing the source first makes the binding source rebind to the freshly filled
            ' table.
            dcHllo.DataSource = Nothing
            dcHllo.DataSource = dsHllo.Tables("LOTCPRO")
            grHllo.DataSource = dcHllo

            grvHllo.NTSAllowInsert = False
            grvHllo.NTSAllowUpdate = False
            grvHllo.NTSAllowDelete = False

            'gestsico ctl
            GctlSetRoules()
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Dim strErr As String = GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile)
        End Try
    End Sub

    Public Overridable Sub FRMMGHLLO_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dttArt As New DataTable
        Dim strErr As String
        Dim rowArt As DataRow = Nothing
        Try
            If dQtaTot <= 0 Then
                dQtaTot = 999999999
            End If

            InitControls()

            ' If the article check fails, nTipoGestArticolo keeps whatever value the entity
            ' already had.
            If oCleDocu.Artico_Validated(oCleDocu.strHlloCodart, dttArt) Then
                rowArt = dttArt.Rows(0)
                ' Lots only gives 1, locations only gives 2, and any other flag pair gives 3. The
                ' automatic lot assignment button stays visible only for case 1.
                If NTSCStr(rowArt("ar_geslotti")) = "S" And NTSCStr(rowArt("ar_gesubic")) = "N" Then
                    oCleDocu.nTipoGestArticolo = 1
                Else
                    cmdAssegnaLotti.Visible = False
                    If NTSCStr(rowArt("ar_geslotti")) = "N" And NTSCStr(rowArt("ar_gesubic")) = "S" Then
                        oCleDocu.nTipoGestArticolo = 2
                    Else
                        oCleDocu.nTipoGestArticolo = 3
                    End If
                End If
                rowArt = Nothing
            End If

            Select Case oCleDocu.nTipoGestArticolo
                Case 1
                    xx_ubicaz.Visible = False
                    Me.Text = oApp.Tr(Me, 130086830008023175, "Saldo Lotti aperti")
                Case 2
                    xx_lottox.Visible = False
                    xx_descr.Visible = False
                    xx_codalf.Visible = False
                    xx_dtprep.Visible = False
                    xx_dtscad.Visible = False
                    xx_note.Visible = False
                    Me.Text = oApp.Tr(Me, 130086830100523175, "Saldo Ubicazioni aperte")
                Case 3
                    Me.Text = oApp.Tr(Me, 130086830555054425, "Saldo Lotti/Ubicazioni aperti")
            End Select
            Apri()

        Catch ex0 As Exception
            Me.Cursor = Cursors.Default
            strErr = GestError(ex0, Me, , oApp.InfoError, oApp.ErrorLogFile)
        End Try

    End Sub

    Public Overridable Sub FRMMGHLLO_ActivatedFirst(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ActivatedFirst
        Dim strDesfase As String = ""
        Try
            ' With no rows the form is closed. Close does not stop this handler, so the next check
            ' disables Confirm and leaves before the header fields are filled.
            If dsHllo.Tables("LOTCPRO").Rows.Count = 0 Then
                Me.Close()
            End If

            If dsHllo.Tables("LOTCPRO").Rows.Count = 0 Then
                cmdConferma.Enabled = False
                Exit Sub
            End If

            edCodart.Text = oCleDocu.strHlloCodart
            lbXx_Codart.Text = oCleDocu.strHlloDesart

            edMagaz.Text = NTSCStr(oCleDocu.nHlloMagaz)
            lbXx_Magaz.Text = oCleDocu.strHlloDesmaga

            edFase.Text = NTSCStr(oCleDocu.nHlloFase)
            ' The phase description is looked up only for a non-zero phase.
            If oCleDocu.nHlloFase <> 0 Then
                oCleDocu.Artfasi_Validated(oCleDocu.nHlloFase, oCleDocu.strHlloCodart, strDesfase)

                lbXx_Fase.Text = strDesfase
            End If


        Catch ex0 As Exception
            Dim strErr As String = GestError(ex0, Me, , oApp.InfoError, oApp.ErrorLogFile)
        End Try

    End Sub

    Public Overridable Sub FRMMGHLLO_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            dcHllo.Dispose()
            dsHllo.Dispose()
            ' The handler leaves the entity, which may be the caller's (InitEntity).
            RemoveHandler oCleDocu.RemoteEvent, AddressOf GestisciEventiEntity
        Catch
        End Try
    End Sub

    Public Overridable Sub cmdConferma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdConferma.Click
        Dim row As DataRow
        Dim rows() As DataRow
        Dim dQtaassegnata As Decimal = 0
        Try
            ValidaLastControl()

            If grvHllo.NTSGetCurrentDataRow Is Nothing Then Exit Sub

            dttRkOut.Clear()
            ' Committing pending grid edits first makes the Select below and the imported rows see
            ' the entered quantities as unchanged values.
            dsHllo.Tables("LOTCPRO").AcceptChanges()
            dttRkOut = dsHllo.Tables("LOTCPRO").Clone

            rows = dsHllo.Tables("LOTCPRO").Select("xx_qtaeva > 0")
            For i As Integer = 0 To rows.Length - 1
                row = rows(i)
                dQtaassegnata += NTSCDec(row("xx_qtaeva"))
                dttRkOut.ImportRow(row)
            Next
            dttRkOut.AcceptChanges()

            ' A non-zero total must match dQtaTot exactly. With dQtaTot 10, assigning 6 shows the
            ' error and keeps the form open, while assigning 0 falls through to the current row.
            If dQtaassegnata <> dQtaTot And dQtaassegnata <> 0 Then
                oApp.MsgBoxErr(oApp.Tr(Me, 130699340021762224, "Attenzione: se si indica la quantità da assegnare, quest'ultima (|" & dQtaassegnata.ToString(oApp.FormatQta) & "|) deve essere uguale alla quantità consumata (|" & dQtaTot.ToString(oApp.FormatQta) & "|)."))
                Exit Sub
            End If

            If dttRkOut.Rows.Count = 0 Then
                ' With nothing assigned, the current row is taken whole, and its net availability
                ' becomes the quantity through ArrDbl with 3.
                oCleDocu.lHlloLotto = NTSCInt(grvHllo.NTSGetCurrentDataRow("xx_lotto"))
                oCleDocu.strHlloUbicaz = NTSCStr(grvHllo.NTSGetCurrentDataRow("xx_ubicaz"))
                oCleDocu.dHlloQuant = ArrDbl(NTSCDec(grvHllo.NTSGetCurrentDataRow("xx_dispnetta")), 3)
                oCleDocu.nHlloTipoGestArt = oCleDocu.nTipoGestArticolo

                dttRkOut = dsHllo.Tables("LOTCPRO").Clone
                dttRkOut.ImportRow(grvHllo.NTSGetCurrentDataRow)
                dttRkOut.AcceptChanges()
            Else
                ' With several assigned rows, the entity's single-value fields get the first one,
                ' and the full set stays in dttRkOut.
                oCleDocu.lHlloLotto = NTSCInt(dttRkOut.Rows(0)("xx_lotto"))
                oCleDocu.strHlloUbicaz = NTSCStr(dttRkOut.Rows(0)("xx_ubicaz"))
                oCleDocu.dHlloQuant = ArrDbl(NTSCDec(dttRkOut.Rows(0)("xx_qtaeva")), 3)
                oCleDocu.nHlloTipoGestArt = oCleDocu.nTipoGestArticolo
            End If

            ' Confirm clears the cancelled flag, while Cancel sets it and zeroes the lot, location
            ' and quantity.
            oCleDocu.bHlloAnnullato = False

            Me.Close()

        Catch ex As Exception
            Dim strErr As String = GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile)
        End Try
    End Sub

    Public Overridable Sub cmdAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnnulla.Click
        Try
            oCleDocu.lHlloLotto = 0
            oCleDocu.strHlloUbicaz = ""
            oCleDocu.dHlloQuant = 0
            oCleDocu.bHlloAnnullato = True
            Me.Close()
        Catch ex As Exception
            Dim strErr As String = GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile)
        End Try
    End Sub

    Public Overridable Sub cmdAssegnaLotti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAssegnaLotti.Click
        Dim dttLotti As New DataTable
        Dim rRow As DataRow
        Dim rrows As DataRow()
        Dim dQta As Decimal = 0
        Try
            If dsHllo.Tables("LOTCPRO").Rows.Count = 0 Then
                oApp.MsgBoxErr(oApp.Tr(Me, 130699372413786143, "Non sono presenti lotti da proporre"))
                Exit Sub
            End If

            ' Refuses to run over quantities already entered, so a proposal never mixes with
            ' manual values.
            If dsHllo.Tables("LOTCPRO").Select("xx_qtaeva > 0").Length > 0 Then
                oApp.MsgBoxErr(oApp.Tr(Me, 130699382834180155, "Alcune quantità sono già state assegnate. Operazione interrotta."))
                Exit Sub
            End If

            Me.Cursor = Cursors.WaitCursor

            ' Returns the proposed lots for the article, phase, warehouse, total quantity and
            ' today's date; on False the Finally block still restores the cursor.
            If oCleDocu.Hllo_ProponiLottox(edCodart.Text, NTSCInt(edFase.Text), NTSCInt(edMagaz.Text), dQtaTot, Date.Now.ToShortDateString, dttLotti) = False Then
                Exit Sub
            End If
            dQta = dQtaTot
            ' Fills the proposed lots in the order they are returned. With dQtaTot 10, a lot with
            ' 6 available gets 6 and leaves 4, and a next lot with 8 available gets the remaining
            ' 4, which ends the loop. Proposed lots missing from LOTCPRO are skipped.
            For Each rRow In dttLotti.Rows
                rrows = dsHllo.Tables("LOTCPRO").Select("xx_lotto = " & rRow("alo_lotto").ToString)
                If rrows.Length > 0 Then
                    If NTSCDec(rrows(0).Item("xx_dispnetta")) >= dQta Then
                        rrows(0).Item("xx_qtaeva") = dQta
                        dQta = 0
                    Else
                        rrows(0).Item("xx_qtaeva") = NTSCDec(rrows(0).Item("xx_dispnetta"))
                        dQta -= NTSCDec(rrows(0).Item("xx_dispnetta"))
                    End If
                End If
                If dQta = 0 Then
                    Exit For
                End If
            Next

            dttLotti.Clear()
            ' Commits the proposed quantities so Confirm reads them like entered values.
            dsHllo.Tables("LOTCPRO").AcceptChanges()

        Catch ex As Exception
            Dim strErr As String = GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub


    ''' <summary>
    ''' A double-click on a row confirms it, with the same checks as the Confirm button.
    ''' </summary>
    Public Overridable Sub grHllo_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grHllo.MouseDoubleClick
        Try
            If grvHllo.NTSGetCurrentDataRow Is Nothing Then Exit Sub

            cmdConferma_Click(Me, Nothing)

            Return
        Catch exCrt As Exception
            Dim strErr As String = GestError(exCrt, Me, , oApp.InfoError, oApp.ErrorLogFile)

        End Try
    End Sub


End Class
