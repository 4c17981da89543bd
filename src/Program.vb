Imports System.IO
Imports System.Reflection

' Start: SytaVan.exe <FORM> [db=<file>] [ditta=<company>] [doc=<type>/<year>/<series>/<number>] [strChiamante=<caller>] [name=value ...]
' The name=value pairs fill the parameters that the calling program hands to the child; doc=
' hands in, as a document program does, the document's transport sheet (ctlPar1) and header
' (ctlPar2). After the child closes, the parameters it changed are printed as name=value, and
' the transport sheet it hands back as column=value. A child opened as a zoom takes the fields
' of CLE__PATB instead, and the rows it hands back are printed one a line.
Public Module Program

    Public Function Main(ByVal args As String()) As Integer
        If args.Length = 0 Then
            Console.Error.WriteLine("Uso: SytaVan.exe <FORM> [db=<file>] [ditta=<ditta>] [nome=valore ...]")
            Return 2
        End If
        Application.EnableVisualStyles()
        Dim strDb As String = "SytaVan.db"
        Dim strDitta As String = "01"
        Dim strDoc() As String = Nothing
        Dim oParam As New CLE__CLDP
        Dim lHllo As New List(Of String())
        Dim oPatb As New CLE__PATB
        Dim strChiamante As String = Nothing
        For Each strArg As String In args.Skip(1)
            Dim n As Integer = strArg.IndexOf("="c)
            Dim strNome As String = If(n < 0, strArg, strArg.Substring(0, n))
            Dim strVal As String = If(n < 0, "", strArg.Substring(n + 1))
            Select Case strNome.ToLower
                Case "db" : strDb = strVal
                Case "ditta" : strDitta = strVal
                Case "doc" : strDoc = strVal.Split("/"c)
                Case "strchiamante" : strChiamante = strVal
                Case Else
                    If args(0).ToUpper = "FRMMGHLLO" Then
                        lHllo.Add({strNome, strVal})
                    ElseIf Not ImpostaCampo(oParam, strNome, strVal) AndAlso Not ImpostaCampo(oPatb, strNome, strVal) Then
                        Console.Error.WriteLine("Parametro sconosciuto: " & strNome)
                        Return 2
                    End If
            End Select
        Next
        Dim oApp As New CLE__APP(strDitta, AppDomain.CurrentDomain.BaseDirectory)
        Dim oMenu As New CLE__MENU(oApp, Path.GetFullPath(strDb))
        If args(0).ToUpper = "FRMMGHLLO" Then Return ApriHllo(oMenu, strDitta, lHllo)
        ' A child opened as a zoom (its Init takes a CLE__PATB) hands back rows in oPatb.oParam.
        Dim tp As Type = GetType(Program).Assembly.GetType("SytaVan." & args(0), False, True)
        If tp IsNot Nothing AndAlso tp.GetMethod("Init").GetParameters.Any(Function(p) p.ParameterType Is GetType(CLE__PATB).MakeByRefType) Then
            Dim frm As Object = Activator.CreateInstance(tp)
            If Not frm.Init(oMenu, args(0), oPatb, strDitta) Then Return 1
            CType(frm, Form).ShowDialog()
            CType(frm, Form).Dispose()
            If TypeOf oPatb.oParam Is DataTable Then
                For Each dr As DataRow In CType(oPatb.oParam, DataTable).Rows
                    Console.WriteLine(String.Join(vbTab, dr.Table.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName & "=" & Convert.ToString(dr(c), Globalization.CultureInfo.InvariantCulture))))
                Next
            End If
            Return 0
        End If
        If strDoc IsNot Nothing Then
            oParam.ctlPar1 = Documento(oMenu, "SCHETRASP", strDitta, strDoc)
            oParam.ctlPar2 = Documento(oMenu, "TESTA", strDitta, strDoc)
        End If
        Dim oPrima As Dictionary(Of String, String) = Valori(oParam)
        If strChiamante IsNot Nothing Then
            ' A caller that names itself to the child (FRMDBLOMA's strChiamante) creates it, as
            ' RunChild does, and sets the name before showing it.
            Dim frm As Object = Activator.CreateInstance(tp)
            If Not frm.Init(oMenu, oParam, strDitta) Then Return 1
            frm.strChiamante = strChiamante
            CType(frm, Form).ShowDialog()
            CType(frm, Form).Dispose()
        ElseIf Not oMenu.RunChild("SytaVan", args(0), "", strDitta, "", "", oParam, "", True, True) Then
            Return 1
        End If
        For Each kv As KeyValuePair(Of String, String) In Valori(oParam)
            If oPrima(kv.Key) <> kv.Value Then Console.WriteLine(kv.Key & "=" & kv.Value)
        Next
        If strDoc IsNot Nothing Then
            For Each dr As DataRow In oParam.ctlPar1.Select()
                For Each dc As DataColumn In dr.Table.Columns
                    Console.WriteLine(dc.ColumnName & "=" & Convert.ToString(dr(dc), Globalization.CultureInfo.InvariantCulture))
                Next
            Next
        End If
        Return 0
    End Function

    ' The lot/location picker as FRMDBLOMA opens it: the caller's entity gets the article,
    ' warehouse and phase (strHlloCodart=, nHlloMagaz=, nHlloFase=, strHlloDesart=), the form the
    ' quantity to distribute (dQtaTot=); then the choice is printed, with the rows of dttRkOut.
    Private Function ApriHllo(ByVal oMenu As CLE__MENU, ByVal strDitta As String, ByVal lPar As List(Of String())) As Integer
        Dim oEnt As Object = Nothing
        If Not NTSIstanziaDll(oMenu.App.ServerDir, oMenu.App.NetDir, "BNMGDOCU", "BEMGDOCU", oEnt, "") Then Return 1
        Dim oCleDocu As CLEMGDOCU = CType(oEnt, CLEMGDOCU)
        oCleDocu.Init(oMenu.App, Nothing, oMenu.oCleComm)
        Dim frm As New FRMMGHLLO
        For Each p As String() In lPar
            If Not ImpostaCampo(oCleDocu, p(0), p(1)) AndAlso Not ImpostaCampo(frm, p(0), p(1)) Then
                Console.Error.WriteLine("Parametro sconosciuto: " & p(0))
                Return 2
            End If
        Next
        oCleDocu.Tabmaga_Validated(NTSCStr(oCleDocu.nHlloMagaz), oCleDocu.strHlloDesmaga)
        frm.dttRkOut = New DataTable
        If Not frm.Init(oMenu, New CLE__CLDP, strDitta, Nothing) Then Return 1
        frm.InitEntity(oCleDocu)
        frm.ShowDialog()
        Console.WriteLine("lHlloLotto=" & oCleDocu.lHlloLotto)
        Console.WriteLine("strHlloUbicaz=" & oCleDocu.strHlloUbicaz)
        Console.WriteLine("dHlloQuant=" & oCleDocu.dHlloQuant.ToString(Globalization.CultureInfo.InvariantCulture))
        Console.WriteLine("bHlloAnnullato=" & oCleDocu.bHlloAnnullato)
        For Each dr As DataRow In frm.dttRkOut.Rows
            Console.WriteLine("dttRkOut=" & String.Join(";", dr.Table.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName & "=" & Convert.ToString(dr(c), Globalization.CultureInfo.InvariantCulture))))
        Next
        frm.Dispose()
        Return 0
    End Function

    ' The rows of a document's table (header, transport sheet) for the document type/year/series/number.
    Private Function Documento(ByVal oMenu As CLE__MENU, ByVal strTabella As String, ByVal strDitta As String, ByVal strDoc() As String) As DataTable
        Dim dtt As DataTable = OpenRecordset(oMenu.oCleComm, "SELECT * FROM " & strTabella & " WHERE codditt = @p0 AND et_tipork = @p1 AND et_anno = @p2 AND et_serie = @p3 AND et_numdoc = @p4", strDitta, strDoc(0), strDoc(1), strDoc(2), strDoc(3))
        dtt.TableName = strTabella
        Return dtt
    End Function

    Private Function ImpostaCampo(ByVal obj As Object, ByVal strNome As String, ByVal strVal As String) As Boolean
        Dim fi As FieldInfo = obj.GetType.GetField(strNome, BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase)
        If fi Is Nothing Then Return False
        fi.SetValue(obj, Convert.ChangeType(strVal, fi.FieldType, Globalization.CultureInfo.InvariantCulture))
        Return True
    End Function

    Private Function Valori(ByVal obj As Object) As Dictionary(Of String, String)
        Dim d As New Dictionary(Of String, String)
        For Each fi As FieldInfo In obj.GetType.GetFields(BindingFlags.Public Or BindingFlags.Instance)
            d(fi.Name) = Convert.ToString(fi.GetValue(obj), Globalization.CultureInfo.InvariantCulture)
        Next
        Return d
    End Function

End Module
