Imports System.IO
Imports System.Reflection

' Start: SytaVan.exe <FORM> [db=<file>] [ditta=<company>] [doc=<type>/<year>/<series>/<number>] [name=value ...]
' The name=value pairs fill the parameters that the calling program hands to the child; doc=
' hands in, as a document program does, the document's transport sheet (ctlPar1) and header
' (ctlPar2). After the child closes, the parameters it changed are printed as name=value, and
' the transport sheet it hands back as column=value.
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
        For Each strArg As String In args.Skip(1)
            Dim n As Integer = strArg.IndexOf("="c)
            Dim strNome As String = If(n < 0, strArg, strArg.Substring(0, n))
            Dim strVal As String = If(n < 0, "", strArg.Substring(n + 1))
            Select Case strNome.ToLower
                Case "db" : strDb = strVal
                Case "ditta" : strDitta = strVal
                Case "doc" : strDoc = strVal.Split("/"c)
                Case Else
                    If Not ImpostaCampo(oParam, strNome, strVal) Then
                        Console.Error.WriteLine("Parametro sconosciuto: " & strNome)
                        Return 2
                    End If
            End Select
        Next
        Dim oApp As New CLE__APP(strDitta, AppDomain.CurrentDomain.BaseDirectory)
        Dim oMenu As New CLE__MENU(oApp, Path.GetFullPath(strDb))
        If strDoc IsNot Nothing Then
            oParam.ctlPar1 = Documento(oMenu, "SCHETRASP", strDitta, strDoc)
            oParam.ctlPar2 = Documento(oMenu, "TESTA", strDitta, strDoc)
        End If
        Dim oPrima As Dictionary(Of String, String) = Valori(oParam)
        If Not oMenu.RunChild("SytaVan", args(0), "", strDitta, "", "", oParam, "", True, True) Then Return 1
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
