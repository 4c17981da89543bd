Imports SytaVan.CLN__STD
Imports SytaVan.CLS__STD
Partial Public Class FRMMGTERM
    Inherits FRM__CHIL

    'Parametri di input

#Region "Metodi specifici della form"

    ''' <summary>
    ''' Returns False when the entity cannot be created or its Init fails.
    ''' </summary>
    Public Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "", Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean
        Dim oEnt As Object
        Dim sErr As String

        oMenu = Menu 'Riferimento al menu chiamante
        oApp = oMenu.App
        oCallParams = Param
        'Ditta corrente
        If Ditta <> "" Then
            DittaCorrente = Ditta
        Else
            DittaCorrente = oApp.Ditta 'Eredita la ditta corrente dell'utente
        End If
        'Tipo documento
        GctlTipoDoc = ""
        InitializeComponent() 'Inizializza i controlli della form

        ' Runs after InitializeComponent so the designed size becomes the smallest size the window
        ' can shrink to.
        Me.MinimumSize = Me.Size


        ''Creazione dell'istanza del Business Entity
        sErr = ""
        oEnt = Nothing
        If Not NTSIstanziaDll(oApp.ServerDir, oApp.NetDir, "BNMGTERM", "BEMGDOCU", oEnt, sErr, False, "", "") Then
            Call oApp.MsgBoxErr(oApp.Tr(Me, 130086825801304425, "ERRORE in fase di creazione Entity:" & vbCrLf & "|" & sErr & "|"))
            Return False
        End If
        ' Throws if the created object is not a CLEMGDOCU.
        oCleDocu = CType(oEnt, CLEMGDOCU)
        'Controllo se lavoro in modalita' standard o remota
        bRemoting = Menu.Remoting("BNMGTERM", strRemoteServer, strRemotePort)

        'Inizializzazione dell'entita'
        AddHandler oCleDocu.RemoteEvent, AddressOf GestisciEventiEntity
        ' The handler is attached before Init, so events raised during entity initialisation
        ' already reach the form.
        If Not oCleDocu.Init(oApp, oScript, oMenu.oCleComm, "", bRemoting, strRemoteServer, strRemotePort) Then
            Return False
        End If

        Return True
    End Function

#End Region

End Class
