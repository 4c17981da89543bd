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

#End Region

#Region "Evasione ordini da barcode"

#End Region

End Class
