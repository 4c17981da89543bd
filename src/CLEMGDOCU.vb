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

    ' Inserts the row dr into the table strTabella, with the columns the two have in common.
    Private Sub InserisciRiga(ByVal strTabella As String, ByVal dr As DataRow)
        Dim lCol As List(Of String) = OpenRecordset(oCleComm, "SELECT * FROM " & strTabella & " WHERE 0").Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName).Where(Function(c) dr.Table.Columns.Contains(c)).ToList
        Execute(oCleComm, "INSERT INTO " & strTabella & " (" & String.Join(", ", lCol) & ") VALUES (" & String.Join(", ", lCol.Select(Function(c, i) "@p" & i)) & ")", lCol.Select(Function(c) dr(c)).ToArray)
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
    Public bTermExecuteE, bTermSilentE, bGeneraTracE, bTermShowLogErrE, bMatricE, bTagliaE, bTipoRigaE, bRimuoviVbcrlfE As Boolean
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
            bRimuoviVbcrlfE = NTSCInt(HE(15, "-1")) <> 0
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
        ' The rows stay new: Mono's Select("x = MAX(x)") reads unchanged rows' original values only.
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
            For Each dr As DataRow In dtt.Rows
                If dr.RowState = DataRowState.Unchanged Then Continue For
                Dim v As DataRowVersion = If(dr.RowState = DataRowState.Deleted, DataRowVersion.Original, DataRowVersion.Current)
                Execute(oCleComm, "DELETE FROM schetrasp WHERE codditt = @p0 AND et_tipork = @p1 AND et_anno = @p2 AND et_serie = @p3 AND et_numdoc = @p4", dr("codditt", v), dr("et_tipork", v), dr("et_anno", v), dr("et_serie", v), dr("et_numdoc", v))
                If dr.RowState = DataRowState.Deleted Then Continue For
                InserisciRiga("schetrasp", dr)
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

    ' The lot/location picker (FRMMGHLLO): article, warehouse and phase set by its caller.
    Public strHlloCodart As String = ""
    Public strHlloDesart As String = ""
    Public nHlloMagaz As Integer
    Public nHlloFase As Integer
    Public strHlloDesmaga As String = ""
    ' How the article's stock is kept: 1 by lot, 2 by location, 3 by both.
    Public nTipoGestArticolo As Integer
    ' The choice handed back: lot, location, net availability of the lot, cancelled.
    Public lHlloLotto As Integer
    Public strHlloUbicaz As String = ""
    Public dHlloQuant As Decimal
    Public nHlloTipoGestArt As Integer
    Public bHlloAnnullato As Boolean

    ' The article's row (ar_geslotti, ar_gesubic ...); False when it does not exist.
    Public Overridable Function Artico_Validated(ByVal strCodart As String, ByRef dtt As DataTable) As Boolean
        Try
            dtt = OpenRecordset(oCleComm, "SELECT * FROM artico WHERE codditt = @p0 AND ar_codart = @p1", oApp.Ditta, strCodart)
            Return dtt.Rows.Count > 0
        Catch ex As Exception
            ThrowRemoteEvent("E", ex.Message)
            Return False
        End Try
    End Function

    Public Overridable Function Artfasi_Validated(ByVal nFase As Integer, ByVal strCodart As String, ByRef strDescr As String) As Boolean
        Try
            Dim dtt As DataTable = OpenRecordset(oCleComm, "SELECT af_descr FROM artfasi WHERE codditt = @p0 AND af_codart = @p1 AND af_fase = @p2", oApp.Ditta, strCodart, nFase)
            strDescr = If(dtt.Rows.Count = 0, "", NTSCStr(dtt.Rows(0)!af_descr))
            Return dtt.Rows.Count > 0
        Catch ex As Exception
            ThrowRemoteEvent("E", ex.Message)
            Return False
        End Try
    End Function

    Public Overridable Function Tabmaga_Validated(ByVal strCodmaga As String, ByRef strDescr As String) As Boolean
        Try
            Dim dtt As DataTable = OpenRecordset(oCleComm, "SELECT tb_desmaga FROM tabmaga WHERE codditt = @p0 AND tb_codmaga = @p1", oApp.Ditta, NTSCInt(strCodmaga))
            strDescr = If(dtt.Rows.Count = 0, "", NTSCStr(dtt.Rows(0)!tb_desmaga))
            Return dtt.Rows.Count > 0
        Catch ex As Exception
            ThrowRemoteEvent("E", ex.Message)
            Return False
        End Try
    End Function

    ' Puts in ds the table LOTCPRO: the open balances (on hand not 0) of strHlloCodart in
    ' warehouse nHlloMagaz and phase nHlloFase, one row per lot (nTipoGestArticolo 1), per
    ' location (2) or per lot and location, with the lot's data and xx_qtaeva (to assign) 0.
    Public Overridable Function HlloApri(ByVal strDitta As String, ByRef ds As DataSet) As Boolean
        Try
            Dim strLotto As String = If(nTipoGestArticolo = 2, "0", "lp_lotto")
            Dim strUbicaz As String = If(nTipoGestArticolo = 1, "''", "lp_ubicaz")
            ' TOTAL sums as a real: a fraction is not cut to the type of the first row's value.
            Dim dttSaldi As DataTable = OpenRecordset(oCleComm, "SELECT s.*, IFNULL(alo_lottox, '') AS alo_lottox, IFNULL(alo_codalf, '') AS alo_codalf, IFNULL(alo_descr, '') AS alo_descr, alo_dtprep, alo_dtscad, IFNULL(alo_note, '') AS alo_note FROM " &
                "(SELECT " & strLotto & " AS lotto, " & strUbicaz & " AS ubicaz, TOTAL(lp_esist) AS esist, TOTAL(lp_impeg) AS impeg, TOTAL(lp_ordin) AS ordin FROM lotcpro " &
                "WHERE codditt = @p0 AND lp_codart = @p1 AND lp_magaz = @p2 AND lp_fase = @p3 GROUP BY 1, 2 HAVING SUM(lp_esist) <> 0) s " &
                "LEFT JOIN analotti ON codditt = @p0 AND alo_codart = @p1 AND alo_lotto = s.lotto ORDER BY s.lotto, s.ubicaz", strDitta, strHlloCodart, nHlloMagaz, nHlloFase)
            Dim dtt As New DataTable("LOTCPRO")
            For Each strCol As String In {"xx_lottox", "xx_ubicaz", "xx_descr", "xx_codalf", "xx_note"}
                dtt.Columns.Add(strCol, GetType(String))
            Next
            dtt.Columns.Add("xx_lotto", GetType(Integer))
            For Each strCol As String In {"xx_esist", "xx_disponibilita", "xx_dispnetta", "xx_qtaeva"}
                dtt.Columns.Add(strCol, GetType(Decimal))
            Next
            dtt.Columns.Add("xx_dtprep", GetType(Date))
            dtt.Columns.Add("xx_dtscad", GetType(Date))
            ' Availability: on hand less committed plus on order; net: less committed only.
            For Each dr As DataRow In dttSaldi.Rows
                Dim dNetta As Decimal = NTSCDec(dr!esist) - NTSCDec(dr!impeg)
                dtt.Rows.Add(NTSCStr(dr!alo_lottox), NTSCStr(dr!ubicaz), NTSCStr(dr!alo_descr), NTSCStr(dr!alo_codalf), NTSCStr(dr!alo_note), NTSCInt(dr!lotto),
                             NTSCDec(dr!esist), dNetta + NTSCDec(dr!ordin), dNetta, 0D, dr!alo_dtprep, dr!alo_dtscad)
            Next
            dtt.AcceptChanges()
            If ds.Tables.Contains("LOTCPRO") Then ds.Tables.Remove("LOTCPRO")
            ds.Tables.Add(dtt)
            Return True
        Catch ex As Exception
            ThrowRemoteEvent("E", ex.Message)
            Return False
        End Try
    End Function

    ' The lots to consume for dQta at the date strData, in dtt (alo_lotto, xx_dispnetta) in the
    ' order of use: lots with net availability not expired at that date, the first to expire
    ' first (lots without expiry last), then the oldest, as many as cover the quantity.
    Public Overridable Function Hllo_ProponiLottox(ByVal strCodart As String, ByVal nFase As Integer, ByVal nMagaz As Integer, ByVal dQta As Decimal, ByVal strData As String, ByRef dtt As DataTable) As Boolean
        Try
            Dim dttLotti As DataTable = OpenRecordset(oCleComm, "SELECT lp_lotto AS alo_lotto, TOTAL(lp_esist - lp_impeg) AS xx_dispnetta FROM lotcpro " &
                "LEFT JOIN analotti ON analotti.codditt = lotcpro.codditt AND alo_codart = lp_codart AND alo_lotto = lp_lotto " &
                "WHERE lotcpro.codditt = @p0 AND lp_codart = @p1 AND lp_magaz = @p2 AND lp_fase = @p3 AND lp_lotto <> 0 AND (alo_dtscad IS NULL OR date(alo_dtscad) >= @p4) " &
                "GROUP BY lp_lotto HAVING SUM(lp_esist - lp_impeg) > 0 ORDER BY alo_dtscad IS NULL, date(alo_dtscad), date(alo_dtprep), lp_lotto",
                oApp.Ditta, strCodart, nMagaz, nFase, CDate(strData).ToString("yyyy-MM-dd"))
            dtt = dttLotti.Clone
            Dim dResiduo As Decimal = dQta
            For Each dr As DataRow In dttLotti.Rows
                If dResiduo <= 0 Then Exit For
                dtt.ImportRow(dr)
                dResiduo -= NTSCDec(dr!xx_dispnetta)
            Next
            If dtt.Rows.Count = 0 Then
                ThrowRemoteEvent("E", "Nessun lotto con disponibilità netta e non scaduto al " & strData & " da proporre.")
                Return False
            End If
            Return True
        Catch ex As Exception
            ThrowRemoteEvent("E", ex.Message)
            Return False
        End Try
    End Function

    ' Production rows (FRMDBLOMA): the key under which the calling program stored them; materials
    ' mode (else lots and serial numbers); lot codes of up to 50 characters; a lot on one row only.
    Public lIITTartico As Integer
    Public bModificaMateriali, bLottoNew, bLottoUnivoco As Boolean
    ' Set by any change of the rows, cleared when they are loaded or saved.
    Public bLomaHasChanges As Boolean
    ' An article chosen for the caller.
    Public strCodart As String = ""
    Private dsLoma As DataSet
    Private strLomaDitta As String = ""

    ' Puts in ds the table TTARTICO: the rows stored under lIITTartico, in row order, with
    ' xx_lottox the code of the lot ar_maxlotto.
    Public Overridable Function LomaApri(ByVal strDitta As String, ByRef ds As DataSet) As Boolean
        Try
            strLomaDitta = strDitta
            Dim dtt As DataTable = OpenRecordset(oCleComm, "SELECT ttartico.*, IFNULL(alo_lottox, '') AS xx_lottox FROM ttartico LEFT JOIN analotti ON analotti.codditt = ttartico.codditt AND alo_codart = ar_codart AND alo_lotto = ar_maxlotto " &
                "WHERE ttartico.codditt = @p0 AND instid = @p1 ORDER BY CAST(ar_codvar2 AS INTEGER)", strDitta, lIITTartico)
            dtt.TableName = "TTARTICO"
            AddHandler dtt.ColumnChanged, Sub() bLomaHasChanges = True
            If ds.Tables.Contains("TTARTICO") Then ds.Tables.Remove("TTARTICO")
            ds.Tables.Add(dtt)
            dsLoma = ds
            bLomaHasChanges = False
            Return True
        Catch ex As Exception
            ThrowRemoteEvent("E", ex.Message)
            Return False
        End Try
    End Function

    Public Overridable Function LomaRecordIsChanged() As Boolean
        Return bLomaHasChanges
    End Function

    ' Checks the rows added or changed, then writes them under lIITTartico (and removes the rows
    ' deleted). A lot code typed in xx_lottox names a lot of the row's article, else the lot
    ' ar_maxlotto gives the code; with bLottoUnivoco a lot goes on one row of its article only.
    Public Overridable Function LomaSalva(ByVal bDelete As Boolean) As Boolean
        Try
            Dim dtt As DataTable = dsLoma.Tables("TTARTICO")
            For Each dr As DataRow In dtt.Select("", "", DataViewRowState.Added Or DataViewRowState.ModifiedCurrent)
                Dim bDigitato As Boolean = dr.RowState = DataRowState.Modified AndAlso NTSCStr(dr!xx_lottox) <> NTSCStr(dr("xx_lottox", DataRowVersion.Original)) AndAlso NTSCInt(dr!ar_maxlotto) = NTSCInt(dr("ar_maxlotto", DataRowVersion.Original))
                Dim strLotto As String = If(bDigitato, NTSCStr(dr!xx_lottox).Trim, NTSCStr(NTSCInt(dr!ar_maxlotto)))
                Dim dttLotto As DataTable = OpenRecordset(oCleComm, "SELECT alo_lotto, alo_lottox FROM analotti WHERE codditt = @p0 AND alo_codart = @p1 AND " & If(bDigitato, "alo_lottox", "alo_lotto") & " = @p2", strLomaDitta, NTSCStr(dr!ar_codart), If(bDigitato, CObj(strLotto), NTSCInt(strLotto)))
                If dttLotto.Rows.Count > 0 Then
                    dr!ar_maxlotto = dttLotto.Rows(0)!alo_lotto
                    dr!xx_lottox = dttLotto.Rows(0)!alo_lottox
                ElseIf strLotto <> "" AndAlso strLotto <> "0" Then
                    ThrowRemoteEvent("E", "Articolo '" & NTSCStr(dr!ar_codart) & "': il lotto '" & strLotto & "' non esiste.")
                    Return False
                Else
                    dr!ar_maxlotto = 0
                    dr!xx_lottox = ""
                End If
                If bLottoUnivoco AndAlso NTSCInt(dr!ar_maxlotto) <> 0 AndAlso dtt.Select("ar_codart = " & CStrSQL(dr!ar_codart) & " AND ar_maxlotto = " & NTSCInt(dr!ar_maxlotto)).Length > 1 Then
                    ThrowRemoteEvent("E", "Articolo '" & NTSCStr(dr!ar_codart) & "': il lotto '" & NTSCStr(dr!xx_lottox) & "' è già indicato su un'altra riga.")
                    ' The row gets its stored lot back, so the next save does not look the refused one up again.
                    dr!ar_maxlotto = dr("ar_maxlotto", DataRowVersion.Original)
                    dr!xx_lottox = dr("xx_lottox", DataRowVersion.Original)
                    Return False
                End If
            Next
            For Each dr As DataRow In dtt.Select("", "", DataViewRowState.Added Or DataViewRowState.ModifiedCurrent Or DataViewRowState.Deleted)
                Dim v As DataRowVersion = If(dr.RowState = DataRowState.Added, DataRowVersion.Current, DataRowVersion.Original)
                Execute(oCleComm, "DELETE FROM ttartico WHERE codditt = @p0 AND instid = @p1 AND ar_codvar2 = @p2", strLomaDitta, lIITTartico, dr("ar_codvar2", v))
                If dr.RowState <> DataRowState.Deleted Then InserisciRiga("ttartico", dr)
            Next
            dtt.AcceptChanges()
            bLomaHasChanges = False
            Return True
        Catch ex As Exception
            ThrowRemoteEvent("E", ex.Message)
            Return False
        End Try
    End Function

    ' Gives the row at position nPos of the rows filtered by strFilter back its stored values; a
    ' row never saved goes away.
    Public Overridable Function LomaRipristina(ByVal nPos As Integer, ByVal strFilter As String) As Boolean
        Try
            Dim dv As New DataView(dsLoma.Tables("TTARTICO"), strFilter, "", DataViewRowState.CurrentRows)
            If nPos >= 0 AndAlso nPos < dv.Count Then dv(nPos).Row.RejectChanges()
            bLomaHasChanges = dsLoma.Tables("TTARTICO").GetChanges IsNot Nothing
            Return True
        Catch ex As Exception
            ThrowRemoteEvent("E", ex.Message)
            Return False
        End Try
    End Function

#End Region

#Region "Evasione ordini da barcode"

    ' The calling document: payment code, destination, account, currency, type and scorporo flag.
    Public nHlbcCodpaga, nHlbcCoddest, nHlbcValuta As Integer
    Public lHlbcConto As Integer
    Public strHlbcTipork As String = ""
    Public strHlbcScorpo As String = ""
    ' Scan mode: 0 idle, 1 acquire, 2 delete.
    Public nHlbcTipoOperaz As Integer
    ' Options of the document program: a read of a barcode counts the barcode's quantity (else
    ' one piece); a read may go beyond the residual of the order row (else the excess goes to a
    ' row without order).
    Public bBarcodeConQta, bBarcodeDerogaQta As Boolean
    ' Option: before a terminal import the user picks the orders to fulfil first.
    Public bHlbcSelezionaOrdiniPreferenziali As Boolean
    Public bHlbcHasChanges As Boolean
    ' Log of the rows of the last terminal file that could not be used.
    Public LogFileName As String = ""
    Private dsHlbc As DataSet

    ' Fills table SELDOC of ds with the open order rows of the account lHlbcConto in the
    ' document's currency and scorporo; strWhere, when given, is a further SQL condition on the
    ' order rows (movord) and headers (testord).
    Public Overridable Function HlbcGetData(ByVal strWhere As String, ByRef ds As DataSet) As Boolean
        Try
            Dim dttOpz As DataTable = OpenRecordset(oCleComm, "SELECT rp_valore FROM regprog WHERE codditt IN (@p0, ' ') AND rp_liv1 = 'BSVEBOLL' AND rp_liv2 = 'Opzioni' AND rp_liv3 = '.' AND rp_chiave = 'SelezionaOrdiniPreferenziali' ORDER BY codditt = ' '", oApp.Ditta)
            bHlbcSelezionaOrdiniPreferenziali = dttOpz.Rows.Count > 0 AndAlso NTSCInt(dttOpz.Rows(0)!rp_valore) <> 0

            Dim dtt As DataTable = OpenRecordset(oCleComm, "SELECT mo_codart, mo_fase, mo_descr, mo_quant, mo_quaeva, mo_tipork, mo_anno, mo_serie, mo_numord, mo_riga, td_datord AS xx_datord, mo_datcons," &
                " td_conto AS xx_conto, mo_magaz, td_riferim AS xx_riferim, mo_note, mo_prezzo, mo_scont1, mo_scont2, mo_scont3, mo_scont4, mo_scont5, mo_scont6, mo_commeca, mo_subcommeca," &
                " td_codpaga AS xx_codpaga, td_coddest AS xx_coddest FROM movord INNER JOIN testord ON testord.codditt = movord.codditt AND td_tipork = mo_tipork AND td_anno = mo_anno AND td_serie = mo_serie AND td_numord = mo_numord" &
                " WHERE movord.codditt = @p0 AND td_conto = @p1 AND td_valuta = @p2 AND td_scorpo = @p3 AND mo_flevas <> 'S' AND mo_quant > mo_quaeva" &
                If(strWhere.Trim = "", "", " AND (" & strWhere & ")") & " ORDER BY mo_datcons, mo_tipork, mo_anno, mo_serie, mo_numord, mo_riga", oApp.Ditta, lHlbcConto, nHlbcValuta, strHlbcScorpo)
            dtt.TableName = "SELDOC"
            dtt.Columns.Add("xx_qtares", GetType(Decimal), "mo_quant - mo_quaeva")
            dtt.Columns.Add(New DataColumn("xx_quadaeva", GetType(Decimal)) With {.DefaultValue = 0D})
            dtt.Columns.Add(New DataColumn("xx_flevasdaeva", GetType(String)) With {.DefaultValue = "C"})
            dtt.Columns.Add(New DataColumn("xx_prefer", GetType(Integer)) With {.DefaultValue = 0})
            dtt.Columns.Add(New DataColumn("xx_status", GetType(String)) With {.DefaultValue = "N"})
            dtt.Columns.Add(New DataColumn("xx_magaz", GetType(String)) With {.DefaultValue = ""})
            AddHandler dtt.ColumnChanged, Sub() bHlbcHasChanges = True
            If ds.Tables.Contains("SELDOC") Then ds.Tables.Remove("SELDOC")
            ds.Tables.Add(dtt)
            dsHlbc = ds
            bHlbcHasChanges = False
            Return True
        Catch ex As Exception
            ThrowRemoteEvent("E", ex.Message)
            Return False
        End Try
    End Function

    ' A barcode read: in mode 1 its quantity is added to the article's rows, in mode 2 taken away;
    ' dtr gives back the row touched, Nothing when none.
    Public Overridable Function HlbcProcessBarcode(ByVal strBarcode As String, ByRef dtr As DataRow) As Boolean
        Try
            dtr = Nothing
            Dim nFase As Integer, dConf As Decimal
            Dim strCodart As String = HlbcArticolo(strBarcode, "B", nFase, dConf)
            If strCodart Is Nothing Then
                ThrowRemoteEvent("E", "Barcode '" & strBarcode & "' non trovato.")
                Return False
            End If
            dtr = HlbcMovimenta(strCodart, nFase, If(bBarcodeConQta, dConf, 1D) * If(nHlbcTipoOperaz = 2, -1, 1))
            Return dtr IsNot Nothing
        Catch ex As Exception
            ThrowRemoteEvent("E", ex.Message)
            Return False
        End Try
    End Function

    ' The article (and phase, and pieces a read counts) that a code names, by kind of code: C
    ' article, B barcode, A article code of the account, X any of them; Nothing when unknown.
    Private Function HlbcArticolo(ByVal strCod As String, ByVal strTipo As String, ByRef nFase As Integer, ByRef dConf As Decimal) As String
        nFase = 0
        dConf = 1
        Dim dtt As DataTable
        If strTipo = "C" OrElse strTipo = "X" Then
            dtt = OpenRecordset(oCleComm, "SELECT ar_codart FROM artico WHERE codditt = @p0 AND ar_codart = @p1", oApp.Ditta, strCod)
            If dtt.Rows.Count > 0 Then Return NTSCStr(dtt.Rows(0)!ar_codart)
        End If
        If strTipo = "B" OrElse strTipo = "X" Then
            dtt = OpenRecordset(oCleComm, "SELECT bc_codart, bc_fase, bc_quant FROM barcode WHERE codditt = @p0 AND bc_code = @p1", oApp.Ditta, strCod)
            If dtt.Rows.Count > 0 Then
                nFase = NTSCInt(dtt.Rows(0)!bc_fase)
                If NTSCDec(dtt.Rows(0)!bc_quant) > 0 Then dConf = NTSCDec(dtt.Rows(0)!bc_quant)
                Return NTSCStr(dtt.Rows(0)!bc_codart)
            End If
        End If
        If strTipo = "A" OrElse strTipo = "X" Then
            dtt = OpenRecordset(oCleComm, "SELECT ca_codart FROM codarfo WHERE codditt = @p0 AND ca_conto = @p1 AND ca_codarfo = @p2", oApp.Ditta, lHlbcConto, strCod)
            If dtt.Rows.Count > 0 Then Return NTSCStr(dtt.Rows(0)!ca_codart)
        End If
        Return Nothing
    End Function

    ' dQuant > 0 goes to the quantity to ship of the article's order rows, preferred orders and
    ' earliest deliveries first, each up to its residual (the excess goes to the first of them
    ' with bBarcodeDerogaQta, else to the article's row without order). dQuant < 0 is taken from
    ' the rows that have a quantity, the row without order first, then the order rows in the
    ' reverse of the order they are filled in, never below 0. Gives back the last row touched,
    ' Nothing when none.
    Private Function HlbcMovimenta(ByVal strCodart As String, ByVal nFase As Integer, ByVal dQuant As Decimal) As DataRow
        Dim dtt As DataTable = dsHlbc.Tables("SELDOC")
        Dim strArt As String = "mo_codart = " & CStrSQL(strCodart) & " AND mo_fase = " & nFase
        Dim drRet As DataRow = Nothing
        If dQuant < 0 Then
            For Each dr As DataRow In dtt.Select(strArt & " AND xx_quadaeva > 0 AND mo_numord = 0").Concat(dtt.Select(strArt & " AND xx_quadaeva > 0 AND mo_numord <> 0", "xx_prefer DESC, mo_datcons").Reverse)
                Dim dMeno As Decimal = Math.Min(-dQuant, NTSCDec(dr!xx_quadaeva))
                dr!xx_quadaeva = NTSCDec(dr!xx_quadaeva) - dMeno
                dQuant += dMeno
                drRet = dr
                If dQuant = 0 Then Exit For
            Next
            If drRet Is Nothing Then ThrowRemoteEvent("E", "Nessuna quantità da evadere da togliere per l'articolo '" & strCodart & "'.")
            Return drRet
        End If
        Dim drOrd() As DataRow = dtt.Select(strArt & " AND mo_numord <> 0", "xx_prefer DESC, mo_datcons")
        For Each dr As DataRow In drOrd
            Dim dPiu As Decimal = Math.Min(dQuant, NTSCDec(dr!xx_qtares) - NTSCDec(dr!xx_quadaeva))
            If dPiu > 0 Then
                dr!xx_quadaeva = NTSCDec(dr!xx_quadaeva) + dPiu
                dQuant -= dPiu
                drRet = dr
            End If
        Next
        If dQuant > 0 Then
            drRet = If(bBarcodeDerogaQta AndAlso drOrd.Length > 0, drOrd(0), HlbcRigaSenzaOrdine(strCodart, nFase))
            drRet!xx_quadaeva = NTSCDec(drRet!xx_quadaeva) + dQuant
        End If
        Return drRet
    End Function

    ' The article's row without order, added when missing, with the document's account, payment
    ' code and destination.
    Private Function HlbcRigaSenzaOrdine(ByVal strCodart As String, ByVal nFase As Integer) As DataRow
        Dim dtt As DataTable = dsHlbc.Tables("SELDOC")
        Dim drs() As DataRow = dtt.Select("mo_codart = " & CStrSQL(strCodart) & " AND mo_fase = " & nFase & " AND mo_numord = 0")
        If drs.Length > 0 Then Return drs(0)
        Dim dttArt As DataTable = Nothing
        Dim bArt As Boolean = Artico_Validated(strCodart, dttArt)
        Dim dr As DataRow = dtt.NewRow
        dr!mo_codart = strCodart
        dr!mo_fase = nFase
        dr!mo_descr = If(bArt, dttArt.Rows(0)!ar_descr, "")
        dr!mo_tipork = " "
        dr!mo_anno = 0
        dr!mo_serie = " "
        dr!mo_numord = 0
        dr!mo_riga = 0
        dr!mo_quant = 0
        dr!mo_quaeva = 0
        dr!xx_conto = lHlbcConto
        dr!xx_codpaga = nHlbcCodpaga
        dr!xx_coddest = nHlbcCoddest
        dtt.Rows.Add(dr)
        Return dr
    End Function

    ' False: checks the quantities to ship (from 0 to the residual of the order row, beyond it
    ' with bBarcodeDerogaQta); True: drops the rows deleted. The rows stay in SELDOC for the caller.
    Public Overridable Function HlbcSalva(ByVal bDelete As Boolean) As Boolean
        Try
            Dim dtt As DataTable = dsHlbc.Tables("SELDOC")
            If bDelete Then dtt.AcceptChanges()
            For Each dr As DataRow In dtt.Rows
                If NTSCDec(dr!xx_quadaeva) < 0 OrElse (NTSCInt(dr!mo_numord) <> 0 AndAlso Not bBarcodeDerogaQta AndAlso NTSCDec(dr!xx_quadaeva) > NTSCDec(dr!xx_qtares)) Then
                    ThrowRemoteEvent("E", "Articolo '" & NTSCStr(dr!mo_codart) & "': la quantità da evadere deve essere compresa fra 0 e la quantità residua.")
                    Return False
                End If
            Next
            bHlbcHasChanges = False
            Return True
        Catch ex As Exception
            ThrowRemoteEvent("E", ex.Message)
            Return False
        End Try
    End Function

    ' The orders of the rows in SELDOC, as a condition on the order headers (testord).
    Public Overridable Function HlbcGetWhereHltd() As String
        Dim lst As New List(Of String)
        For Each dr As DataRow In dsHlbc.Tables("SELDOC").Select("mo_numord <> 0")
            Dim str As String = "(td_tipork = " & CStrSQL(dr!mo_tipork) & " AND td_anno = " & NTSCInt(dr!mo_anno) & " AND td_serie = " & CStrSQL(dr!mo_serie) & " AND td_numord = " & NTSCInt(dr!mo_numord) & ")"
            If Not lst.Contains(str) Then lst.Add(str)
        Next
        Return If(lst.Count = 0, "1 = 0", String.Join(" OR ", lst))
    End Function

    ' Applies the reads of the saved barcode list nLista to SELDOC, as acquisitions or, with
    ' bStorna, as deletions; reports the barcodes it does not know.
    Public Overridable Function ControllaRigheBarcode(ByVal nLista As Integer, ByVal bStorna As Boolean) As Boolean
        Try
            Dim lstErr As New List(Of String)
            For Each drL As DataRow In OpenRecordset(oCleComm, "SELECT lb_barcode, lb_quant FROM rlistbarc WHERE codditt = @p0 AND lb_numlist = @p1 ORDER BY lb_riga", oApp.Ditta, nLista).Rows
                Dim nFase As Integer, dConf As Decimal
                Dim strCodart As String = HlbcArticolo(NTSCStr(drL!lb_barcode), "B", nFase, dConf)
                If strCodart Is Nothing Then
                    lstErr.Add(NTSCStr(drL!lb_barcode))
                Else
                    HlbcMovimenta(strCodart, nFase, NTSCDec(drL!lb_quant) * If(bStorna, -1, 1))
                End If
            Next
            If lstErr.Count > 0 Then ThrowRemoteEvent("E", "Barcode non trovati: " & String.Join(", ", lstErr))
            Return lstErr.Count = 0
        Catch ex As Exception
            ThrowRemoteEvent("E", ex.Message)
            Return False
        End Try
    End Function

    ' Splits a file path in its folder and its name (a leading "?" of the name stays on it).
    Public Overridable Sub SeparatePathAndFileName(ByVal strFile As String, ByRef strPath As String, ByRef strName As String)
        Dim n As Integer = strFile.LastIndexOfAny(New Char() {"\"c, "/"c})
        strPath = If(n < 0, "", strFile.Substring(0, n))
        strName = strFile.Substring(n + 1)
    End Sub

    ' Reads the terminal file strTermFileName with the layout read by TerminaleLeggiCheck; each
    ' row's quantity goes to SELDOC (bSeldoc: the only destination here) as a read of its article
    ' would, and a row without order also takes the file's description, price, discounts and
    ' delivery date. The rows that cannot be used are written to the log LogFileName.
    Public Overridable Function TerminaleLeggiImportaFile(ByVal bSeldoc As Boolean) As Boolean
        Try
            If Not IO.File.Exists(strTermFileName) Then
                ThrowRemoteEvent("E", "Il file '" & strTermFileName & "' non esiste.")
                Return False
            End If
            Dim strRighe() As String = IO.File.ReadAllLines(strTermFileName)
            If bTermDeleteAfter Then IO.File.Delete(strTermFileName)
            LogFileName = IO.Path.ChangeExtension(strTermFileName, ".log")
            Dim lstLog As New List(Of String)
            Dim nfi As New Globalization.NumberFormatInfo With {.NumberDecimalSeparator = strTermDecimalSep, .NumberGroupSeparator = If(strTermDecimalSep = ",", ".", ",")}
            Dim bSc() As Boolean = {bTermScont1, bTermScont2, bTermScont3, bTermScont4, bTermScont5, bTermScont6}
            Dim nScPos() As Integer = {nTermScont1Pos, nTermScont2Pos, nTermScont3Pos, nTermScont4Pos, nTermScont5Pos, nTermScont6Pos}
            Dim nScStart() As Integer = {nTermScont1Start, nTermScont2Start, nTermScont3Start, nTermScont4Start, nTermScont5Start, nTermScont6Start}
            Dim nScStop() As Integer = {nTermScont1Stop, nTermScont2Stop, nTermScont3Stop, nTermScont4Stop, nTermScont5Stop, nTermScont6Stop}
            Dim nScDiv() As Integer = {nTermDivScont1, nTermDivScont2, nTermDivScont3, nTermDivScont4, nTermDivScont5, nTermDivScont6}
            For i As Integer = If(bTermIgnoreFirstRow, 1, 0) To strRighe.Length - 1
                Dim strRiga As String = strRighe(i)
                If strRiga.Trim = "" Then Continue For
                Dim strCampi() As String = strRiga.Split(New String() {strTermFieldSep}, StringSplitOptions.None)
                ' The field at position nPos of a separated file, or in columns nStart-nStop.
                Dim Campo As Func(Of Integer, Integer, Integer, String) = Function(nPos, nStart, nStop) If(strTermFileType = "S",
                    If(nPos >= 1 AndAlso nPos <= strCampi.Length, strCampi(nPos - 1), ""),
                    If(nStart >= 1 AndAlso nStart <= strRiga.Length, Mid(strRiga, nStart, nStop - nStart + 1), "")).Trim
                Dim Numero As Func(Of String, Integer, Decimal) = Function(strNum, nDiv) Decimal.Parse(strNum, Globalization.NumberStyles.Number, nfi) / If(nDiv = 0, 1, nDiv)
                Try
                    Dim strCod As String = Campo(nTermCodartPos, nTermCodartStart, nTermCodartStop)
                    Dim nFase As Integer, dConf As Decimal
                    Dim strCodart As String = HlbcArticolo(strCod, strTermTipoArt, nFase, dConf)
                    If strCodart Is Nothing Then
                        lstLog.Add("Riga " & (i + 1) & ": articolo '" & strCod & "' non trovato: " & strRiga)
                        Continue For
                    End If
                    Dim dQuant As Decimal = If(bTermQuant, Numero(Campo(nTermQuantPos, nTermQuantStart, nTermQuantStop), nTermDivQuant), 1D) * If(bTermBarcodeConfez, dConf, 1D)
                    If dQuant <= 0 Then
                        lstLog.Add("Riga " & (i + 1) & ": quantità non valida: " & strRiga)
                        Continue For
                    End If
                    Dim strDescr As String = If(bTermDescr, Campo(nTermDescrPos, nTermDescrStart, nTermDescrStop), "")
                    Dim oPrezzo As Object = If(bTermPrezzi, CObj(Numero(Campo(nTermPrezziPos, nTermPrezziStart, nTermPrezziStop), nTermDivPrezzi)), Nothing)
                    Dim oSc(5) As Object
                    For n As Integer = 0 To 5
                        If bSc(n) Then oSc(n) = Numero(Campo(nScPos(n), nScStart(n), nScStop(n)), nScDiv(n))
                    Next
                    Dim oDatcons As Object = If(bTermDatcons, CObj(Date.ParseExact(Campo(nTermDatconsPos, nTermDatconsStart, nTermDatconsStop), {"dd/MM/yy", "dd/MM/yyyy"}, Globalization.CultureInfo.CurrentCulture, Globalization.DateTimeStyles.None)), Nothing)

                    Dim dr As DataRow = HlbcMovimenta(strCodart, nFase, dQuant)
                    If NTSCInt(dr!mo_numord) = 0 Then
                        If strDescr <> "" Then dr!mo_descr = strDescr
                        If oPrezzo IsNot Nothing Then dr!mo_prezzo = oPrezzo
                        For n As Integer = 0 To 5
                            If oSc(n) IsNot Nothing Then dr("mo_scont" & (n + 1)) = oSc(n)
                        Next
                        If oDatcons IsNot Nothing Then dr!mo_datcons = oDatcons
                    End If
                Catch ex As FormatException
                    lstLog.Add("Riga " & (i + 1) & ": valore non valido: " & strRiga)
                End Try
            Next
            IO.File.WriteAllLines(LogFileName, lstLog)
            Return True
        Catch ex As Exception
            ThrowRemoteEvent("E", ex.Message)
            Return False
        End Try
    End Function

#End Region

End Class
