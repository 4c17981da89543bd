Imports System.IO
Imports Mono.Data.Sqlite

' The menu that runs the child programs: it holds the application, the database connection
' handed to the entities, and the programs' settings.
Public Class CLE__MENU

    Public App As CLE__APP
    Public oCleComm As SqliteConnection

    ' Opens the database; a new file gets the schema first.
    Public Sub New(ByVal oApp As CLE__APP, ByVal strDbFile As String)
        App = oApp
        NTSZOOM.oMenu = Me
        Dim bNuovo As Boolean = Not File.Exists(strDbFile)
        oCleComm = New SqliteConnection("Data Source=" & strDbFile)
        oCleComm.Open()
        If bNuovo Then
            Execute(oCleComm, File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "SytaVan.sql")))
        End If
    End Sub

    ' The program runs locally: no remote server.
    Public Overridable Function Remoting(ByVal strNomeBn As String, ByRef strRemoteServer As String, ByRef strRemotePort As String) As Boolean
        strRemoteServer = ""
        strRemotePort = ""
        Return False
    End Function

    '*-----------------------------------------
    '* Settings
    '*-----------------------------------------
    Public Overridable Function SaveSettingBus(ByVal strProg As String, ByVal strLiv2 As String, ByVal strLiv3 As String, ByVal strChiave As String, ByVal strValore As String, ByVal strPar6 As String, ByVal strPar7 As String, ByVal strPar8 As String, ByVal strPar9 As String) As Boolean
        Execute(oCleComm, "INSERT OR REPLACE INTO regprog (codditt, rp_liv1, rp_liv2, rp_liv3, rp_chiave, rp_valore) VALUES (' ', @p0, @p1, @p2, @p3, @p4)", strProg, strLiv2, strLiv3, strChiave, strValore)
        Return True
    End Function

    Public Overridable Function GetSettingBus(ByVal strProg As String, ByVal strLiv2 As String, ByVal strLiv3 As String, ByVal strChiave As String, ByVal strDefault As String, ByVal strPar6 As String, ByVal strPar7 As String) As String
        Return GetSettingBusDitt(" ", strProg, strLiv2, strLiv3, strChiave, strDefault, strPar6, strPar7)
    End Function

    ' A company's own setting, else the one for every company, else the default.
    Public Overridable Function GetSettingBusDitt(ByVal strDitta As String, ByVal strProg As String, ByVal strLiv2 As String, ByVal strLiv3 As String, ByVal strChiave As String, ByVal strDefault As String, ByVal strPar7 As String, ByVal strPar8 As String) As String
        Dim dtt As DataTable = OpenRecordset(oCleComm, "SELECT rp_valore FROM regprog WHERE codditt IN (@p0, ' ') AND rp_liv1 = @p1 AND rp_liv2 = @p2 AND rp_liv3 = @p3 AND rp_chiave = @p4 ORDER BY codditt = ' '", strDitta, strProg, strLiv2, strLiv3, strChiave)
        If dtt.Rows.Count = 0 Then Return strDefault
        Return NTSCStr(dtt.Rows(0)!rp_valore)
    End Function

    ' The record of a code in a table (strTipo "S": the whole row, in dtt); False when there is
    ' none. ANADITAC: the company's further data, by company code.
    Public Overridable Function ValCodiceDb(ByVal strCodice As String, ByVal strDitta As String, ByVal strTabella As String, ByVal strTipo As String, ByVal strDescr As String, ByRef dtt As DataTable, ByVal strPar7 As String, ByVal strPar8 As String, ByVal strPar9 As String) As Boolean
        Select Case strTabella.ToUpper
            Case "ANADITAC"
                dtt = OpenRecordset(oCleComm, "SELECT * FROM anaditac WHERE codditt = @p0", strCodice)
            Case Else
                Return False
        End Select
        Return dtt.Rows.Count > 0
    End Function

    '*-----------------------------------------
    '* Child programs: created by name, set up by Init, then shown
    '*-----------------------------------------
    Public Overridable Function RunChild(ByVal strNamespace As String, ByVal strNomeChild As String, ByVal strCaption As String, ByVal strDitta As String, ByVal strFiltro As String, ByVal strNomeBn As String, ByRef oParam As CLE__CLDP, ByVal strPar As String, ByVal bModale As Boolean, ByVal bAttendi As Boolean) As Boolean
        Dim tp As Type = GetType(CLE__MENU).Assembly.GetType(strNamespace & "." & strNomeChild, False, True)
        If tp Is Nothing Then
            App.MsgBoxErr("Programma '" & strNomeChild & "' non trovato.")
            Return False
        End If
        Dim frm As Object = Activator.CreateInstance(tp)
        If Not frm.Init(Me, oParam, strDitta) Then Return False
        If bModale Then
            CType(frm, Form).ShowDialog()
            CType(frm, Form).Dispose()
        Else
            CType(frm, Form).Show()
        End If
        Return True
    End Function

End Class
