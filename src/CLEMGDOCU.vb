Imports Mono.Data.Sqlite

' Entity of the warehouse documents: the terminal file layouts, and what the document child
' programs read and write.
Public Class CLEMGDOCU

    Public oApp As CLE__APP
    Public oScript As Object
    Public oCleComm As SqliteConnection
    Public bRemoting As Boolean
    Public strRemoteServer As String = ""
    Public strRemotePort As String = ""

    ' Messages for the user: strTipoMsg "E" error, "I" information.
    Public Event RemoteEvent(ByVal sender As Object, ByVal strTipoMsg As String, ByVal strMsg As String)

    Public Overridable Function Init(ByVal App As CLE__APP, ByVal Script As Object, ByVal CleComm As Object, Optional ByVal strParam As String = "", Optional ByVal bRemote As Boolean = False, Optional ByVal strServer As String = "", Optional ByVal strPort As String = "") As Boolean
        oApp = App
        oScript = Script
        oCleComm = CType(CleComm, SqliteConnection)
        bRemoting = bRemote
        strRemoteServer = strServer
        strRemotePort = strPort
        Return oCleComm IsNot Nothing
    End Function

    Protected Sub ThrowRemoteEvent(ByVal strTipoMsg As String, ByVal strMsg As String)
        RaiseEvent RemoteEvent(Me, strTipoMsg, strMsg)
    End Sub

#Region "Layout del file terminale"

    ' Layout key ("Terminale" or "Terminale_<name>") and the program that owns the layouts.
    Public strTermKey As String = "Terminale"
    Public strTermPrgOwner As String = ""

    ' Terminal file
    Public bTermExecute, bTermSilent, bTermDeleteAfter, bTermIgnoreFirstRow, bTermShowLogErr As Boolean
    Public strTermCommand, strTermFileName, strTermFileType, strTermFieldSep, strTermDecimalSep, strTermTipoArt As String
    Public bTermDescr, bTermDesint, bTermQuant, bTermPrezzi, bTermScont1, bTermScont2, bTermScont3, bTermScont4, bTermScont5, bTermScont6, bTermDatcons, bTermBarcodeConfez As Boolean
    Public nTermCodartPos, nTermDescrPos, nTermDesintPos, nTermQuantPos, nTermPrezziPos, nTermScont1Pos, nTermScont2Pos, nTermScont3Pos, nTermScont4Pos, nTermScont5Pos, nTermScont6Pos, nTermDatconsPos As Integer
    Public nTermCodartStart, nTermDescrStart, nTermDesintStart, nTermQuantStart, nTermPrezziStart, nTermScont1Start, nTermScont2Start, nTermScont3Start, nTermScont4Start, nTermScont5Start, nTermScont6Start, nTermDatconsStart As Integer
    Public nTermCodartStop, nTermDescrStop, nTermDesintStop, nTermQuantStop, nTermPrezziStop, nTermScont1Stop, nTermScont2Stop, nTermScont3Stop, nTermScont4Stop, nTermScont5Stop, nTermScont6Stop, nTermDatconsStop As Integer
    Public nTermDivQuant, nTermDivPrezzi, nTermDivScont1, nTermDivScont2, nTermDivScont3, nTermDivScont4, nTermDivScont5, nTermDivScont6 As Integer

    ' Import file (setting Import01)
    Public bTermExecuteI, bTermSilentI, bTermDeleteAfterI, bTermIgnoreFirstRowI, bTermRicalPrezI, bTermRicalScontI, bTermRicalProvvI, bTermShowLogErrI, bMatricI, bTagliaI, bTipoRigaI As Boolean
    Public strTermCommandI, strTermFileNameI, strTermFileTypeI, strTermFieldSepI, strTermDecimalSepI As String
    Public lMatricI, lQtaMatrI, lTagliaI, lQtaTagliaI As Integer
    Public dttImport As DataTable

    ' Export file (setting Export01)
    Public bTermExecuteE, bTermSilentE, bGeneraTracE, bTermShowLogErrE, bMatricE, bTagliaE, bTipoRigaE As Boolean
    Public strTermCommandE, strTermFileNameE, strTermFileTypeE, strTermFieldSepE As String
    Public lMatricE, lQtaMatrE, lTagliaE, lQtaTagliaE As Integer
    Public dttExport As DataTable

    ' Reads the layout strTermKey of the program strNomProg; absent settings take the defaults.
    Public Overridable Function TerminaleLeggiCheck(ByVal strNomProg As String) As Boolean
        Try
            strTermPrgOwner = strNomProg.ToUpper
            Dim s As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            Dim dtt As DataTable = OpenRecordset(oCleComm, "SELECT rp_chiave, rp_valore FROM regprog WHERE codditt = ' ' AND rp_liv1 = @p0 AND rp_liv2 = @p1 AND rp_liv3 = '.'", strTermPrgOwner, strTermKey)
            For Each dr As DataRow In dtt.Rows
                s(NTSCStr(dr!rp_chiave)) = NTSCStr(dr!rp_valore)
            Next
            Dim V As Func(Of String, String, String) = Function(strKey, strDef) If(s.ContainsKey(strKey), s(strKey), strDef)
            Dim B As Func(Of String, Boolean, Boolean) = Function(strKey, bDef) NTSCInt(V(strKey, If(bDef, "-1", "0"))) <> 0
            Dim N As Func(Of String, Integer, Integer) = Function(strKey, nDef) NTSCInt(V(strKey, nDef.ToString))

            bTermExecute = B("TermExecute", False)
            strTermCommand = V("TermCommand", "")
            bTermSilent = B("TermSilent", False)
            strTermFileName = V("TermFileName", "")
            bTermDeleteAfter = B("TermDeleteAfter", False)
            bTermIgnoreFirstRow = B("TermIgnoreFirstRow", False)
            bTermShowLogErr = B("TermShowLogErr", False)
            strTermFileType = V("TermFileType", "F")
            strTermFieldSep = V("TermFieldSep", ";")
            strTermDecimalSep = V("TermDecimalSep", ",")
            strTermTipoArt = V("TermTipoArt", "C")
            bTermBarcodeConfez = B("TermBarcodeConfez", False)
            bTermDescr = B("TermDescr", True)
            bTermDesint = B("TermDesint", False)
            bTermQuant = B("TermQuant", True)
            bTermPrezzi = B("TermPrezzi", False)
            bTermScont1 = B("TermScont1", False)
            bTermScont2 = B("TermScont2", False)
            bTermScont3 = B("TermScont3", False)
            bTermScont4 = B("TermScont4", False)
            bTermScont5 = B("TermScont5", False)
            bTermScont6 = B("TermScont6", False)
            bTermDatcons = B("TermDatcons", False)

            nTermCodartPos = N("TermCodartPos", 1) : nTermCodartStart = N("TermCodartStart", 1) : nTermCodartStop = N("TermCodartStop", 9999)
            nTermDescrPos = N("TermDescrPos", 1) : nTermDescrStart = N("TermDescrStart", 1) : nTermDescrStop = N("TermDescrStop", 9999)
            nTermDesintPos = N("TermDesintPos", 1) : nTermDesintStart = N("TermDesintStart", 1) : nTermDesintStop = N("TermDesintStop", 9999)
            nTermQuantPos = N("TermQuantPos", 1) : nTermQuantStart = N("TermQuantStart", 1) : nTermQuantStop = N("TermQuantStop", 9999)
            nTermPrezziPos = N("TermPrezziPos", 1) : nTermPrezziStart = N("TermPrezziStart", 1) : nTermPrezziStop = N("TermPrezziStop", 9999)
            nTermScont1Pos = N("TermScont1Pos", 1) : nTermScont1Start = N("TermScont1Start", 1) : nTermScont1Stop = N("TermScont1Stop", 9999)
            nTermScont2Pos = N("TermScont2Pos", 1) : nTermScont2Start = N("TermScont2Start", 1) : nTermScont2Stop = N("TermScont2Stop", 9999)
            nTermScont3Pos = N("TermScont3Pos", 1) : nTermScont3Start = N("TermScont3Start", 1) : nTermScont3Stop = N("TermScont3Stop", 9999)
            nTermScont4Pos = N("TermScont4Pos", 1) : nTermScont4Start = N("TermScont4Start", 1) : nTermScont4Stop = N("TermScont4Stop", 9999)
            nTermScont5Pos = N("TermScont5Pos", 1) : nTermScont5Start = N("TermScont5Start", 1) : nTermScont5Stop = N("TermScont5Stop", 9999)
            nTermScont6Pos = N("TermScont6Pos", 1) : nTermScont6Start = N("TermScont6Start", 1) : nTermScont6Stop = N("TermScont6Stop", 9999)
            nTermDatconsPos = N("TermDatconsPos", 1) : nTermDatconsStart = N("TermDatconsStart", 1) : nTermDatconsStop = N("TermDatconsStop", 9999)
            nTermDivQuant = N("TermDivQuant", 1)
            nTermDivPrezzi = N("TermDivPrezzi", 1)
            nTermDivScont1 = N("TermDivScont1", 1)
            nTermDivScont2 = N("TermDivScont2", 1)
            nTermDivScont3 = N("TermDivScont3", 1)
            nTermDivScont4 = N("TermDivScont4", 1)
            nTermDivScont5 = N("TermDivScont5", 1)
            nTermDivScont6 = N("TermDivScont6", 1)

            ' Import01: 20 header fields and the rows "name-pos-len-div" joined by "$".
            Dim h() As String = V("Import01", "").Split("|"c)
            Dim HI As Func(Of Integer, String, String) = Function(i, strDef) If(h.Length > 20, h(i), strDef)
            bTermExecuteI = NTSCInt(HI(0, "0")) <> 0
            strTermCommandI = HI(1, "")
            bTermSilentI = NTSCInt(HI(2, "0")) <> 0
            strTermFileNameI = HI(3, "")
            bTermDeleteAfterI = NTSCInt(HI(4, "0")) <> 0
            bTermIgnoreFirstRowI = NTSCInt(HI(5, "0")) <> 0
            bTermRicalPrezI = NTSCInt(HI(6, "0")) <> 0
            bTermRicalScontI = NTSCInt(HI(7, "0")) <> 0
            bTermRicalProvvI = NTSCInt(HI(8, "0")) <> 0
            bTermShowLogErrI = NTSCInt(HI(9, "0")) <> 0
            strTermFileTypeI = HI(10, "F")
            strTermFieldSepI = HI(11, ";")
            strTermDecimalSepI = HI(12, ",")
            bMatricI = NTSCInt(HI(13, "0")) <> 0
            lMatricI = NTSCInt(HI(14, "1"))
            lQtaMatrI = NTSCInt(HI(15, "1"))
            bTagliaI = NTSCInt(HI(16, "0")) <> 0
            lTagliaI = NTSCInt(HI(17, "1"))
            lQtaTagliaI = NTSCInt(HI(18, "1"))
            bTipoRigaI = NTSCInt(HI(19, "0")) <> 0
            dttImport = TabellaColonne("i", HI(20, ""))

            ' Export01: 16 header fields and the rows.
            Dim e() As String = V("Export01", "").Split("|"c)
            Dim HE As Func(Of Integer, String, String) = Function(i, strDef) If(e.Length > 16, e(i), strDef)
            bTermExecuteE = NTSCInt(HE(0, "0")) <> 0
            strTermCommandE = HE(1, "")
            bTermSilentE = NTSCInt(HE(2, "0")) <> 0
            strTermFileNameE = HE(3, "")
            bGeneraTracE = NTSCInt(HE(4, "0")) <> 0
            bTermShowLogErrE = NTSCInt(HE(5, "0")) <> 0
            strTermFileTypeE = HE(6, "F")
            strTermFieldSepE = HE(7, ";")
            bMatricE = NTSCInt(HE(8, "0")) <> 0
            lMatricE = NTSCInt(HE(9, "1"))
            lQtaMatrE = NTSCInt(HE(10, "1"))
            bTagliaE = NTSCInt(HE(11, "0")) <> 0
            lTagliaE = NTSCInt(HE(12, "1"))
            lQtaTagliaE = NTSCInt(HE(13, "1"))
            bTipoRigaE = NTSCInt(HE(14, "0")) <> 0
            dttExport = TabellaColonne("e", HE(16, ""))
            Return True
        Catch ex As Exception
            ThrowRemoteEvent("E", ex.Message)
            Return False
        End Try
    End Function

    ' Table of the columns of the import ("i") or export ("e") file, filled from "name-pos-len-div$...".
    Private Function TabellaColonne(ByVal strSuff As String, ByVal strRows As String) As DataTable
        Dim dtt As New DataTable
        dtt.Columns.Add("xx_nome" & strSuff, GetType(String))
        dtt.Columns.Add("xx_pos" & strSuff, GetType(Integer)).DefaultValue = 0
        dtt.Columns.Add("xx_lun" & strSuff, GetType(Integer)).DefaultValue = 0
        dtt.Columns.Add("xx_div" & strSuff, GetType(Integer)).DefaultValue = 1
        If strRows <> "" Then
            For Each strRow As String In strRows.Split("$"c)
                Dim f() As String = strRow.Split("-"c)
                If f.Length >= 4 Then dtt.Rows.Add(f(0), NTSCInt(f(1)), NTSCInt(f(2)), NTSCInt(f(3)))
            Next
        End If
        dtt.AcceptChanges()
        Return dtt
    End Function

    ' The saved layouts of the program other than the default one, in column rp_liv2.
    Public Overridable Function GetImpostazioniFile(ByVal strNomProg As String, ByRef dtt As DataTable) As Boolean
        Try
            dtt = OpenRecordset(oCleComm, "SELECT DISTINCT rp_liv2 FROM regprog WHERE codditt = ' ' AND rp_liv1 = @p0 AND rp_liv2 LIKE 'Terminale\_%' ESCAPE '\' ORDER BY rp_liv2", strNomProg.ToUpper)
            Return dtt.Rows.Count > 0
        Catch ex As Exception
            ThrowRemoteEvent("E", ex.Message)
            Return False
        End Try
    End Function

    Public Overridable Function ImpostazioneFileGiaEsistente(ByVal strNomProg As String, ByVal strKey As String) As Boolean
        Return OpenRecordset(oCleComm, "SELECT 1 FROM regprog WHERE codditt = ' ' AND rp_liv1 = @p0 AND rp_liv2 = @p1", strNomProg.ToUpper, strKey).Rows.Count > 0
    End Function

    ' Deletes every setting of the layout strKey.
    Public Overridable Function DeleteImpostazioniFile(ByVal strNomProg As String, ByVal strKey As String) As Boolean
        Try
            Execute(oCleComm, "DELETE FROM regprog WHERE codditt = ' ' AND rp_liv1 = @p0 AND rp_liv2 = @p1", strNomProg.ToUpper, strKey)
            Return True
        Catch ex As Exception
            ThrowRemoteEvent("E", ex.Message)
            Return False
        End Try
    End Function

#End Region

#Region "Scheda di trasporto"

    ' The calling program works on orders (BSORGSOR), not on delivery documents.
    Public BORDINI As Boolean
    ' Packages, quantity and gross weight of the document, and whether it holds CONAI articles.
    Public dSctrColli, dSctrQuat, dSctrPeso As Decimal
    Public bArtConai As Boolean
    ' True once the form has loaded the sheet.
    Public bSctrIsLoad As Boolean
    ' The sheet (table SCHETRASP, one row at most) and the document header (TESTA) being edited.
    Public dsSctr, dsSctrTesta As DataSet
    Private strSctrDitta As String = ""

    ' Columns of a party (comm, cari, prop) or place (lc, ls) that its type fills in.
    Private ReadOnly strSctrCampi() As String = {"cod", "dest", "rs1", "rs2", "ind", "cap", "citt", "prov", "stat", "cf", "pi", "tel", "mail"}

    ' Takes the sheet and header the caller handed in, with the descriptions shown beside codes.
    Public Overridable Function SctrApri(ByVal strDitta As String, ByVal ds As DataSet, ByVal dsTesta As DataSet) As Boolean
        Try
            strSctrDitta = strDitta
            dsSctr = ds
            dsSctrTesta = dsTesta
            Dim dtt As DataTable = dsSctr.Tables("SCHETRASP")
            For Each strCol As String In {"xx_commstat", "xx_caristat", "xx_propstat", "xx_lcstat", "xx_lsstat", "xx_vettcod", "xx_riferim"}
                If Not dtt.Columns.Contains(strCol) Then dtt.Columns.Add(strCol, GetType(String))
            Next
            If Not dtt.Columns.Contains("xx_datcomp") Then dtt.Columns.Add("xx_datcomp", GetType(Date))
            For Each dr As DataRow In dtt.Rows
                SctrDescrizioni(dr)
            Next
            AddHandler dtt.ColumnChanging, AddressOf SctrColumnChanging
            Return True
        Catch ex As Exception
            ThrowRemoteEvent("E", ex.Message)
            Return False
        End Try
    End Function

    Private Function SctrTesta() As DataRow
        If dsSctrTesta Is Nothing OrElse dsSctrTesta.Tables("TESTA") Is Nothing OrElse dsSctrTesta.Tables("TESTA").Rows.Count = 0 Then Return Nothing
        Return dsSctrTesta.Tables("TESTA").Rows(0)
    End Function

    Private Function SctrDescr(ByVal strSQL As String, ByVal oCod As Object) As String
        Dim dtt As DataTable = OpenRecordset(oCleComm, strSQL, strSctrDitta, oCod)
        Return If(dtt.Rows.Count = 0, "", NTSCStr(dtt.Rows(0)(0)))
    End Function

    Private Function SctrDescrStato(ByVal oCod As Object) As String
        Return SctrDescr("SELECT tb_desstat FROM tabstat WHERE codditt = @p0 AND tb_codstat = @p1", NTSCStr(oCod))
    End Function

    ' Descriptions of the states and of the carrier, the document's reference and date.
    Private Sub SctrDescrizioni(ByVal dr As DataRow)
        For Each strGr As String In {"comm", "cari", "prop", "lc", "ls"}
            dr("xx_" & strGr & "stat") = SctrDescrStato(dr("et_" & strGr & "stat"))
        Next
        dr!xx_vettcod = SctrDescr("SELECT tb_desvett FROM tabvett WHERE codditt = @p0 AND tb_codvett = @p1", NTSCInt(dr!et_vettcod))
        Dim drT As DataRow = SctrTesta()
        If drT Is Nothing Then Return
        dr!xx_datcomp = drT!et_datdoc
        dr!xx_riferim = If(BORDINI, "Ordine ", "Documento ") & NTSCStr(drT!et_tipork) & " n. " & NTSCStr(drT!et_numdoc) & If(NTSCStr(drT!et_serie).Trim = "", "", "/" & NTSCStr(drT!et_serie)) & If(IsDBNull(drT!et_datdoc), "", " del " & CDate(drT!et_datdoc).ToShortDateString)
    End Sub

    ' A new type fills its party or place in; a new state or carrier code brings its description.
    Private Sub SctrColumnChanging(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
        Dim strCol As String = e.Column.ColumnName.ToLower
        If Not strCol.StartsWith("et_") OrElse NTSCStr(e.Row(e.Column)) = NTSCStr(e.ProposedValue) Then Return
        If strCol = "et_vetttipo" Then
            If SctrTesta() IsNot Nothing Then e.Row!et_vettcod = SctrTesta()(If(NTSCStr(e.ProposedValue) = "2", "et_vettor2", "et_vettor"))
        ElseIf strCol = "et_vettcod" Then
            e.Row!xx_vettcod = SctrDescr("SELECT tb_desvett FROM tabvett WHERE codditt = @p0 AND tb_codvett = @p1", NTSCInt(e.ProposedValue))
            e.Row!et_vettalbo = SctrDescr("SELECT tb_albovett FROM tabvett WHERE codditt = @p0 AND tb_codvett = @p1", NTSCInt(e.ProposedValue))
        ElseIf strCol.EndsWith("tipo") Then
            SctrRiempi(e.Row, strCol.Substring(3, strCol.Length - 7), NTSCStr(e.ProposedValue))
        ElseIf strCol.EndsWith("stat") AndAlso e.Row.Table.Columns.Contains("xx" & strCol.Substring(2)) Then
            e.Row("xx" & strCol.Substring(2)) = SctrDescrStato(e.ProposedValue)
        End If
    End Sub

    ' Fills code, destination and address of the party or place strGr from what its type names:
    ' D, W, Z the company; C the document's account, X and Y the same at its destination 1 and 2;
    ' F the invoicing account; 1 and 2 the document's carriers; M (manual) and N only clear the codes.
    Private Sub SctrRiempi(ByVal dr As DataRow, ByVal strGr As String, ByVal strTipo As String)
        Dim drT As DataRow = SctrTesta()
        Dim dtt As DataTable
        Select Case strTipo
            Case "D", "W", "Z"
                dtt = OpenRecordset(oCleComm, "SELECT 0 AS cod, 0 AS dest, dt_ragsoc AS rs1, dt_ragsoc2 AS rs2, dt_indir AS ind, dt_cap AS cap, dt_citta AS citt, dt_prov AS prov, dt_stato AS stat, dt_codfis AS cf, dt_pariva AS pi, dt_telef AS tel, dt_email AS mail FROM tabditt WHERE codditt = @p0", strSctrDitta)
            Case "C", "X", "Y", "F"
                If drT Is Nothing Then Return
                Dim nDest As Integer = NTSCInt(drT(If(strTipo = "Y", "et_coddest2", "et_coddest")))
                If strTipo = "C" OrElse strTipo = "F" Then nDest = 0
                dtt = OpenRecordset(oCleComm, "SELECT an_conto AS cod, IFNULL(dd_coddest, 0) AS dest, IFNULL(dd_nomdest, an_descr1) AS rs1, IFNULL(dd_nomdest2, an_descr2) AS rs2, IFNULL(dd_inddest, an_indir) AS ind, IFNULL(dd_capdest, an_cap) AS cap, IFNULL(dd_locdest, an_citta) AS citt, IFNULL(dd_prodest, an_prov) AS prov, IFNULL(dd_stato, an_stato) AS stat, an_codfis AS cf, an_pariva AS pi, IFNULL(dd_telef, an_telef) AS tel, IFNULL(dd_email, an_email) AS mail " &
                    "FROM anagra LEFT JOIN destdiv ON dd_conto = an_conto AND destdiv.codditt = anagra.codditt AND dd_coddest = @p2 WHERE anagra.codditt = @p0 AND an_conto = @p1", strSctrDitta, NTSCInt(drT(If(strTipo = "F", "et_contfatt", "et_conto"))), nDest)
            Case "1", "2"
                If drT Is Nothing Then Return
                dtt = OpenRecordset(oCleComm, "SELECT tb_codvett AS cod, 0 AS dest, tb_desvett AS rs1, NULL AS rs2, tb_indvett AS ind, tb_capvett AS cap, tb_citvett AS citt, tb_provett AS prov, tb_statvett AS stat, tb_codfvett AS cf, tb_pivavett AS pi, tb_telvett AS tel, NULL AS mail FROM tabvett WHERE codditt = @p0 AND tb_codvett = @p1", strSctrDitta, NTSCInt(drT(If(strTipo = "2", "et_vettor2", "et_vettor"))))
            Case Else
                dtt = New DataTable
                dtt.Columns.Add("cod").DefaultValue = 0
                dtt.Columns.Add("dest").DefaultValue = 0
                dtt.Rows.Add(dtt.NewRow)
        End Select
        If dtt.Rows.Count = 0 Then Return
        For Each dc As DataColumn In dtt.Columns
            Dim strCol As String = "et_" & strGr & dc.ColumnName
            If dc.ColumnName = "cod" AndAlso Not dr.Table.Columns.Contains(strCol) Then strCol = "et_" & strGr & "conto"
            If dr.Table.Columns.Contains(strCol) Then dr(strCol) = dtt.Rows(0)(dc)
        Next
    End Sub

    ' Adds the document's sheet: its key from the header, the document's quantity and weight, the
    ' city of the last sheet filled in, and the usual types, whose parties and places are filled in.
    Public Overridable Function SctrNuovo() As Boolean
        Try
            Dim dtt As DataTable = dsSctr.Tables("SCHETRASP")
            Dim dr As DataRow = dtt.NewRow
            Dim drT As DataRow = SctrTesta()
            For Each dc As DataColumn In dtt.Columns
                If dc.DataType IsNot GetType(String) AndAlso dc.DataType IsNot GetType(Date) Then dr(dc) = 0
                If dc.ColumnName.StartsWith("et_") AndAlso dc.DataType Is GetType(String) Then dr(dc) = ""
            Next
            For Each strKey As String In {"codditt", "et_tipork", "et_anno", "et_serie", "et_numdoc"}
                If drT IsNot Nothing Then dr(strKey) = drT(strKey)
            Next
            dr!et_quant = dSctrQuat
            dr!et_peso = dSctrPeso
            Dim dttCitt As DataTable = OpenRecordset(oCleComm, "SELECT rp_valore FROM regprog WHERE codditt = ' ' AND rp_liv1 = 'BSVEBOLL' AND rp_liv2 = 'RECENT' AND rp_liv3 = '.' AND rp_chiave = @p0", "RecentCittàSchetrasp")
            If dttCitt.Rows.Count > 0 Then dr!et_compcitt = dttCitt.Rows(0)(0)
            dtt.Rows.Add(dr)
            SctrDescrizioni(dr)
            dr!et_vetttipo = "1"
            dr!et_commtipo = "D"
            dr!et_caritipo = "D"
            dr!et_proptipo = "D"
            dr!et_lctipo = "D"
            dr!et_lstipo = "C"
            Return True
        Catch ex As Exception
            ThrowRemoteEvent("E", ex.Message)
            Return False
        End Try
    End Function

    ' True when the sheet was added, deleted, or has a value that differs from the stored one.
    Public Overridable Function SctrRecordIsChanged() As Boolean
        For Each dr As DataRow In dsSctr.Tables("SCHETRASP").Rows
            If dr.RowState = DataRowState.Added OrElse dr.RowState = DataRowState.Deleted Then Return True
            If dr.RowState <> DataRowState.Modified Then Continue For
            For Each dc As DataColumn In dr.Table.Columns
                If Not dr(dc, DataRowVersion.Original).Equals(dr(dc, DataRowVersion.Current)) Then Return True
            Next
        Next
        Return False
    End Function

    ' Writes the sheet to the database, or removes it when it was deleted (bDelete: the form has
    ' just removed it), and accepts the changes.
    Public Overridable Function SctrSalva(ByVal bDelete As Boolean) As Boolean
        Try
            Dim dtt As DataTable = dsSctr.Tables("SCHETRASP")
            Dim lCol As New List(Of String)
            For Each dc As DataColumn In OpenRecordset(oCleComm, "SELECT * FROM schetrasp WHERE 0").Columns
                If dtt.Columns.Contains(dc.ColumnName) Then lCol.Add(dc.ColumnName)
            Next
            For Each dr As DataRow In dtt.Rows
                If dr.RowState = DataRowState.Unchanged Then Continue For
                Dim v As DataRowVersion = If(dr.RowState = DataRowState.Deleted, DataRowVersion.Original, DataRowVersion.Current)
                Execute(oCleComm, "DELETE FROM schetrasp WHERE codditt = @p0 AND et_tipork = @p1 AND et_anno = @p2 AND et_serie = @p3 AND et_numdoc = @p4", dr("codditt", v), dr("et_tipork", v), dr("et_anno", v), dr("et_serie", v), dr("et_numdoc", v))
                If dr.RowState = DataRowState.Deleted Then Continue For
                Execute(oCleComm, "INSERT INTO schetrasp (" & String.Join(", ", lCol) & ") VALUES (" & String.Join(", ", lCol.Select(Function(c, i) "@p" & i)) & ")", lCol.Select(Function(c) dr(c)).ToArray)
            Next
            dtt.AcceptChanges()
            Return True
        Catch ex As Exception
            ThrowRemoteEvent("E", ex.Message)
            Return False
        End Try
    End Function

    ' Gives the row at position nPos of the sheet filtered by strFilter back its stored values; a
    ' row never saved goes away.
    Public Overridable Function SctrRipristina(ByVal nPos As Integer, ByVal strFilter As String) As Boolean
        Try
            Dim dv As New DataView(dsSctr.Tables("SCHETRASP"), strFilter, "", DataViewRowState.CurrentRows)
            If nPos >= 0 AndAlso nPos < dv.Count Then dv(nPos).Row.RejectChanges()
            Return True
        Catch ex As Exception
            ThrowRemoteEvent("E", ex.Message)
            Return False
        End Try
    End Function

#End Region

#Region "Lotti, ubicazioni e matricole"

#End Region

#Region "Evasione ordini da barcode"

#End Region

End Class
