' Binds the form to its menu, application and call parameters, then loads and initializes the
' BNMGSCTR document entity, possibly remotely. It then copies the caller's first rows into two
' private datasets and passes the caller's numeric and flag values to the entity. A False return
' means entity creation or initialization failed.
Imports SytaVan.CLN__STD
Imports SytaVan.CLE__CLDP
Imports SytaVan.CLE__STMP
Imports System.Data.SqlClient
Imports SytaVan.NTSCore


Partial Public Class FRMMGSCTR
    Inherits FRM__CHIL

#Region " Controlli "

    Public Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, _
      Optional ByVal Ditta As String = "", Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean

        Dim obj As Object
        Dim desc As String

        oMenu = Menu
        oApp = oMenu.App
        oCallParams = Param

        ' An empty Ditta falls back to the application's current company.
        If Ditta <> "" Then
            DittaCorrente = Ditta
        Else
            DittaCorrente = oApp.Ditta
        End If

        Call InitializeComponent()
        ' Set after InitializeComponent so the designed size becomes the floor.
        Me.MinimumSize = Me.Size

        'Istanziamento entity
        desc = ""
        obj = Nothing
        If Not NTSIstanziaDll(oApp.ServerDir, oApp.NetDir, "BNMGSCTR", "BEMGDOCU", obj, desc) Then
            ' On failure desc holds the error text, shown between bars.
            oApp.MsgBoxErr(oApp.Tr(Me, 130086828667866925, "ERRORE in fase di creazione Entity:" & vbCrLf & "|" _
              & desc & "|"))
            Return False
        Else
            oCleDocu = obj
            bRemoting = Menu.Remoting("BNMGSCTR", strRemoteServer, strRemotePort)
            ' Attached before Init, so events raised during Init already reach the form.
            AddHandler oCleDocu.RemoteEvent, AddressOf GestisciEventiEntity
            If Not oCleDocu.Init(oApp, NTSScript, oMenu.oCleComm, "", bRemoting, strRemoteServer, strRemotePort) Then
                Return False
            End If
        End If

        'DATASET PER SCHEDE ASSOCIATE
        dsSctr = New DataSet
        ' Clone copies only the schema, and only the first row is imported; the tables must be
        ' named SCHETRASP and TESTA for the lookups to succeed.
        dsSctr.Tables.Add(oCallParams.ctlPar1.Clone)
        If oCallParams.ctlPar1.Rows.Count > 0 Then
            dsSctr.Tables("SCHETRASP").ImportRow(oCallParams.ctlPar1.Rows(0))
        End If
        ' ImportRow keeps the row state, so AcceptChanges leaves only later edits pending.
        dsSctr.AcceptChanges()
        dsSctrTesta = New DataSet
        dsSctrTesta.Tables.Add(oCallParams.ctlPar2.Clone)
        If oCallParams.ctlPar2.Rows.Count > 0 Then
            dsSctrTesta.Tables("TESTA").ImportRow(oCallParams.ctlPar2.Rows(0))
        End If
        dsSctrTesta.AcceptChanges()
        ' Any other program name leaves BORDINI unchanged.
        If oCallParams.strNomProg = "BSVEBOLL" Then
            oCleDocu.BORDINI = False
        ElseIf oCallParams.strNomProg = "BSORGSOR" Then
            oCleDocu.BORDINI = True
        End If
        oCleDocu.dSctrColli = oCallParams.dPar1
        oCleDocu.dSctrQuat = oCallParams.dPar2
        oCleDocu.dSctrPeso = oCallParams.dPar3
        oCleDocu.bArtConai = oCallParams.bPar1
        oCleDocu.bSctrIsLoad = False

        Return True
    End Function

#End Region

End Class
