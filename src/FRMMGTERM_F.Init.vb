' Builds this child form and prepares its document entity. Init stores the menu, application and
' call parameters in fields, picks DittaCorrente, lays out the form, loads the entity via
' NTSIstanziaDll, and hooks its RemoteEvent before calling the entity's own Init. InitControls
' reads oMenu and oApp, which Init sets, so it needs Init to have run first. It fills the
' field-selection combo, sets labels, value pairs and numeric ranges on the options, export and
' import controls, and then runs the script hook.
Option Strict Off
Option Explicit On

Imports SytaVan.CLN__STD

Partial Public Class FRMMGTERM_F
    Inherits FRM__CHIL

    ''' <summary>
    ''' Returns False, after showing a message or not, when the entity cannot be created or its Init
    ''' fails, so callers must stop on False. Ditta defaults to empty, which means "use the
    ''' application's value".
    ''' </summary>
    Public Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "", Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean

        ' These fields are shared with InitControls and the rest of the partial class, which read
        ' them after Init returns.
        oMenu = Menu
        oApp = oMenu.App
        oCallParams = Param

        ' For example, Init(menu, param) leaves Ditta empty and takes oApp.Ditta, while Init(menu,
        ' param, "X") sets DittaCorrente to "X".
        If Ditta <> "" Then
            DittaCorrente = Ditta
        Else
            DittaCorrente = oApp.Ditta
        End If

        GctlTipoDoc = ""

        InitializeComponent()
        ' Must follow InitializeComponent, because the designed Size is only set there; fixing it
        ' as MinimumSize stops the user shrinking the form below its layout.
        Me.MinimumSize = Me.Size

        Dim strNomeDllErr As String = ""

        ' Held as Object (late bound under Option Strict Off) and copied to oCleDocu only when
        ' creation succeeds, so oCleDocu is not assigned from a failed call.
        Dim oCleDocuTMP As Object = Nothing
        ' On failure bRet is False, and strNomeDllErr is read afterwards to name what could not be
        ' created in the message.
        Dim bRet As Boolean = NTSIstanziaDll(oApp.ServerDir, oApp.NetDir, "BNMGTERM", "BEMGDOCU", oCleDocuTMP, strNomeDllErr)

        If bRet = False Then
            oApp.MsgBoxErr(oApp.Tr(Me, 130086825801304425, "ERRORE in fase di creazione Entity:" & vbCrLf & "|" & strNomeDllErr & "|"))
            Return False
        Else
            oCleDocu = oCleDocuTMP
        End If

        ' Whether the entity runs remotely is decided per "BNMGTERM"; the strRemoteServer and
        ' strRemotePort fields used here are then handed to the entity's Init.
        bRemoting = Menu.Remoting("BNMGTERM", strRemoteServer, strRemotePort)

        ' Attached before the entity's Init, so any event the entity raises while initializing
        ' already reaches GestisciEventiEntity.
        AddHandler oCleDocu.RemoteEvent, AddressOf GestisciEventiEntity
        If oCleDocu.Init(oApp, oScript, oMenu.oCleComm, "", bRemoting, strRemoteServer, strRemotePort) = False Then Return False 'inizializza entity

        Return True

    End Function

    ''' <summary>
    ''' Each control gets its translated label and its stored values or numeric range, so the form
    ''' can read and write its settings consistently. The whole setup is wrapped in an
    ''' InitControlsBeginEndInit(False/True) pair.
    ''' </summary>
    Public Overridable Sub InitControls()
        ' The matching call with True comes after the Try block, so it runs even when an exception
        ' below has been handled.
        InitControlsBeginEndInit(Me, False)

        Dim tb1 As New DataTable
        Dim strErrore As String
        Dim tb2 As New DataTable
        Dim tb3 As New DataTable
        ' An exception stops configuration at the failing control, and the controls after it are
        ' left unset.
        Try

            cbCampi.NTSSetParam(oApp.Tr(Me, 130156928416795976, "Campi"))

            ' "cod" is the stored value and "val" the text shown, matching ValueMember and
            ' DisplayMember below.
            tb1.Columns.Add("cod", GetType(String))
            tb1.Columns.Add("val", GetType(String))

            ' Code "A" stands for a match on any of the three single fields B, C and D.
            tb1.Rows.Add("A", "Cod. art o Barcode o Cod. Art. C/F")
            tb1.Rows.Add("B", "Codice articolo")
            tb1.Rows.Add("C", "Barcode")
            tb1.Rows.Add("D", "Cod. articolo C/F")

            ' Marks the rows as unchanged before the table is bound, so they do not count as
            ' pending edits.
            tb1.AcceptChanges()

            cbCampi.DataSource = tb1
            cbCampi.ValueMember = "cod"
            cbCampi.DisplayMember = "val"

            edNomeFile.NTSSetParam(oMenu, oApp.Tr(Me, 128571233823125000, "Nome file"), 0, True)
            edDecSep.NTSSetParam(oMenu, oApp.Tr(Me, 128571233822343750, "Separatore decimale"), 1, True)
            edSepField.NTSSetParam(oMenu, oApp.Tr(Me, 128571233822656250, "Separatore di campo"), 1, True)
            opFixed.NTSSetParam(oMenu, oApp.Tr(Me, 128571233822968750, "Posizioni fisse"), "F")
            opDelim.NTSSetParam(oMenu, oApp.Tr(Me, 128571233822812500, "Separat. di campo"), "S")

            ' These option boxes store "-1"/"0", while the discount, delivery date, export and
            ' import boxes store "S"/"N"; code reading a control's value must compare against that
            ' control's own pair.
            ckShowLog.NTSSetParam(oMenu, oApp.Tr(Me, 128571233821718750, "Visualizza file log con gli errori di importazione"), "-1", "0")
            ckIgnore1rk.NTSSetParam(oMenu, oApp.Tr(Me, 128571233821875000, "Ignora primo record"), "-1", "0")
            ckDelFile.NTSSetParam(oMenu, oApp.Tr(Me, 128571233822031250, "Elimina il file a fine acquisizione"), "-1", "0")
            ckSilent.NTSSetParam(oMenu, oApp.Tr(Me, 128571233822187500, "Lancia il comando in modalità nascosta"), "-1", "0")
            ckBarcodeConfez.NTSSetParam(oMenu, oApp.Tr(Me, 128571233820000000, "Rileva la quantità nel campo colli"), "-1", "0")
            ckExecute.NTSSetParam(oMenu, oApp.Tr(Me, 128571233823437500, "Esegui il comando"), "-1", "0")
            ckDescrizione.NTSSetParam(oMenu, oApp.Tr(Me, 128571233820625000, "Descrizione"), "-1", "0")
            ckDesint.NTSSetParam(oMenu, oApp.Tr(Me, 129037913420961597, "Descrizione interna"), "-1", "0")
            ckQuant.NTSSetParam(oMenu, oApp.Tr(Me, 128571233820468750, "Quantità (*)"), "-1", "0")
            ckPrezzo.NTSSetParam(oMenu, oApp.Tr(Me, 128571233820312500, "Prezzo"), "-1", "0")
            ckSconto1.NTSSetParam(oMenu, oApp.Tr(Me, 128775271769980000, "Sconto 1"), "S", "N")
            ckSconto2.NTSSetParam(oMenu, oApp.Tr(Me, 128775271768420000, "Sconto 2"), "S", "N")
            ckDatcons.NTSSetParam(oMenu, oApp.Tr(Me, 129037914812103802, "Data consegna"), "S", "N")

            ' Field positions allow up to 3 digits, from 0 to 255.
            edPosArt.NTSSetParam(oMenu, oApp.Tr(Me, 128571233819375000, "Posizione articolo"), "0", 3, 0, 255)
            edPosDescr.NTSSetParam(oMenu, oApp.Tr(Me, 128571233819843750, "Posizione descrizione"), "0", 3, 0, 255)
            edPosDesint.NTSSetParam(oMenu, oApp.Tr(Me, 129037917377728802, "Posizione descrizione interna"), "0", 3, 0, 255)
            edPosPre.NTSSetParam(oMenu, oApp.Tr(Me, 128571233819531250, "Posizione prezzo"), "0", 3, 0, 255)
            edPosQua.NTSSetParam(oMenu, oApp.Tr(Me, 128571233819687500, "Posizione quantità"), "0", 3, 0, 255)
            edPosSc1.NTSSetParam(oMenu, oApp.Tr(Me, 128775271769824000, "Posizione sconto 1"), "0", 3, 0, 255)
            edPosSc2.NTSSetParam(oMenu, oApp.Tr(Me, 128775271768264000, "Posizione sconto 2"), "0", 3, 0, 255)
            edPosDatcons.NTSSetParam(oMenu, oApp.Tr(Me, 129037918707103802, "Posizione data consegna"), "0", 3, 0, 255)

            'fascia articoli
            edArtDa.NTSSetParam(oMenu, oApp.Tr(Me, 128571233818593750, "Articoo DA"), "0", 4, 0, 9999)
            ' Start (DA) and end (A) bounds allow 4 digits, from 0 to 9999.
            edDescrDa.NTSSetParam(oMenu, oApp.Tr(Me, 128571233817968750, "Descrizione DA"), "0", 4, 0, 9999)
            edDesintDa.NTSSetParam(oMenu, oApp.Tr(Me, 129037916537416302, "Descrizione interna DA"), "0", 4, 0, 9999)
            edQuantDa.NTSSetParam(oMenu, oApp.Tr(Me, 128571233817343750, "Quantità DA"), "0", 4, 0, 9999)
            edPreDa.NTSSetParam(oMenu, oApp.Tr(Me, 128571233816718750, "Prezzo DA"), "0", 4, 0, 9999)
            edSc1Da.NTSSetParam(oMenu, oApp.Tr(Me, 128775271769512000, "Sconto 1 DA"), "0", 4, 0, 9999)
            edSc2Da.NTSSetParam(oMenu, oApp.Tr(Me, 128775271767952000, "Sconto 2 DA"), "0", 4, 0, 9999)
            edDatconsDa.NTSSetParam(oMenu, oApp.Tr(Me, 129037919355541302, "Data consegna DA"), "0", 4, 0, 9999)


            edArtA.NTSSetParam(oMenu, oApp.Tr(Me, 128571233818437500, "Articolo A"), "0", 4, 0, 9999)
            edDescrA.NTSSetParam(oMenu, oApp.Tr(Me, 128571233817812500, "Descrizione A"), "0", 4, 0, 9999)
            edDesintA.NTSSetParam(oMenu, oApp.Tr(Me, 129037920091791302, "Descrizione interna A"), "0", 4, 0, 9999)
            edPreA.NTSSetParam(oMenu, oApp.Tr(Me, 128571233816562500, "Prezzo A"), "0", 4, 0, 9999)
            edQuantA.NTSSetParam(oMenu, oApp.Tr(Me, 128571233817187500, "Quantità A"), "0", 4, 0, 9999)
            edSc1A.NTSSetParam(oMenu, oApp.Tr(Me, 128775271769356000, "Sconto 1 A"), "0", 4, 0, 9999)
            edSc2A.NTSSetParam(oMenu, oApp.Tr(Me, 128775271767796000, "Sconto 2 A"), "0", 4, 0, 9999)
            edDatconsA.NTSSetParam(oMenu, oApp.Tr(Me, 129037920469760052, "Data consegna A"), "0", 4, 0, 9999)

            ' Divisors take up to 5 digits with a lower bound of 1, so zero is outside their
            ' range.
            edDivPrezzo.NTSSetParam(oMenu, oApp.Tr(Me, 128571233815937500, "Dividi prezzo"), "0", 5, 1, 10000)
            edDivQuant.NTSSetParam(oMenu, oApp.Tr(Me, 128571233816093750, "Dividi quantità"), "0", 5, 1, 10000)
            edDivSc1.NTSSetParam(oMenu, oApp.Tr(Me, 128775271768888000, "Dividi sconto 1"), "0", 5, 1, 10000)
            edDivSc2.NTSSetParam(oMenu, oApp.Tr(Me, 128775271767328000, "Dividi sconto 2"), "0", 5, 1, 10000)

            grvExport.NTSSetParam(oMenu, oApp.Tr(Me, 129247180876718750, "Esportazione"))
            grvImport.NTSSetParam(oMenu, oApp.Tr(Me, 129247180890937500, "Importazione"))

            'EXPORT
            ckExecuteE.NTSSetParam(oMenu, oApp.Tr(Me, 129247180923593750, "Esegui il comando"), "S", "N")
            ckShowLogE.NTSSetParam(oMenu, oApp.Tr(Me, 129247180923906250, "Visualizza file log con gli errori di importazione"), "S", "N")
            ckGenTracciatoE.NTSSetParam(oMenu, oApp.Tr(Me, 129247180924218750, "Genera tracciato"), "S", "N")
            edNomeFileE.NTSSetParam(oMenu, oApp.Tr(Me, 129247180924531250, "Nome file"), 0)
            ckSilentE.NTSSetParam(oMenu, oApp.Tr(Me, 129247180924687500, "Lancia il comando in modalità nascosta"), "S", "N")
            edSepFieldE.NTSSetParam(oMenu, oApp.Tr(Me, 129247180925312500, "Separatore"), 1)
            opDelimE.NTSSetParam(oMenu, oApp.Tr(Me, 129247180925468750, "Separat. di campo"), "S")
            opFixedE.NTSSetParam(oMenu, oApp.Tr(Me, 129247180925625000, "Posizioni fisse"), "F")

            'IMPORT 
            ckProvvI.NTSSetParam(oMenu, oApp.Tr(Me, 129247180925937500, "Ricalcola provvigioni"), "S", "N")
            ckScontiI.NTSSetParam(oMenu, oApp.Tr(Me, 129247180926093750, "Ricalcola sconti"), "S", "N")
            ckPrezziI.NTSSetParam(oMenu, oApp.Tr(Me, 129247180926250000, "Ricalcola prezzi"), "S", "N")
            ckExecuteI.NTSSetParam(oMenu, oApp.Tr(Me, 129247180926406250, "Esegui il comando"), "S", "N")
            ckShowLogI.NTSSetParam(oMenu, oApp.Tr(Me, 129247180926718750, "Visualizza file log con gli errori di importazione"), "S", "N")
            ckIgnore1rkI.NTSSetParam(oMenu, oApp.Tr(Me, 129247180927031250, "Ignora primo record"), "S", "N")
            ckDelFileI.NTSSetParam(oMenu, oApp.Tr(Me, 129247180927343750, "Elimina il file a fine acquisizione"), "S", "N")
            edNomeFileI.NTSSetParam(oMenu, oApp.Tr(Me, 129247180927500000, "Nome file"), 0)
            ckSilentI.NTSSetParam(oMenu, oApp.Tr(Me, 129247180927656250, "Lancia il comando in modalità nascosta"), "S", "N")
            edDecSepI.NTSSetParam(oMenu, oApp.Tr(Me, 129247180928125000, "Separatore decimale"), 1)
            edSepFieldI.NTSSetParam(oMenu, oApp.Tr(Me, 129247180928437500, "Separatore"), 1)
            opDelimI.NTSSetParam(oMenu, oApp.Tr(Me, 129247180928593750, "Separat. di campo"), "S")
            opFixedI.NTSSetParam(oMenu, oApp.Tr(Me, 129247180928750000, "Posizioni fisse"), "F")

            ckTipoRigaE.NTSSetParam(oMenu, oApp.Tr(Me, 129253138528125000, "Inserisci tipo riga"), "S", "N")
            ckTipoRigaI.NTSSetParam(oMenu, oApp.Tr(Me, 129253138532031250, "Usa tipo riga"), "S", "N")



            ' CaricaCombo fills both tables; tb3 feeds the export column combo and tb2 the import
            ' one.
            CaricaCombo(tb2, tb3)

            ' The xx_*e columns describe the export layout and the xx_*i columns the import
            ' layout: column name, position, length, and divisor with a lower bound of 1.
            xx_nomee.NTSSetParamCMB(oMenu, oApp.Tr(Me, 129247797403107666, "Colonna"), tb3, "val", "cod")
            xx_pose.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129247797403263916, "Posizione"), "0", 6, 0, 999999)
            xx_lune.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129247797403420166, "Lunghezza"), "0", 6, 0, 999999)
            xx_dive.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129247797403576416, "divedi per"), "0", 6, 1, 999999)

            xx_nomei.NTSSetParamCMB(oMenu, oApp.Tr(Me, 129247797406232666, "Colonna"), tb2, "val", "cod")
            xx_posi.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129247797406388916, "Posizione"), "0", 6, 0, 999999)
            xx_luni.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129247797406545166, "Lunghezza"), "0", 6, 0, 999999)
            xx_divi.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129247797406701416, "Dividi per"), "0", 6, 1, 999999)

            ' Runs after the standard setup, so a script attached to "InitControls" sees the
            ' configured controls and can change them.
            NTSScriptExec("InitControls", Me, Nothing)

        Catch ex As Exception

            ' GestError handles and logs the exception; it is not rethrown, so the caller gets no
            ' signal that setup stopped early.
            strErrore = SytaVan.CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try

        InitControlsBeginEndInit(Me, True)

    End Sub

End Class
