' Sets up the controls of the FRMMGTERM form before it is used, a part of the class built on
' FRM__CHIL. InitControls gives each control a label from oApp.Tr and the parameters it takes.
' These cover the file and separator settings, the per-field check boxes with their positions and
' from/to offsets, the divisors, and the export and import panels with their column grids. It
' first loads the two DataTables that feed the grid combo columns, and only then binds those
' columns. It then runs the form's InitControls script. The whole setup sits between two
' InitControlsBeginEndInit calls, with a single error handler in between.
Imports System.Resources
Imports System.IO
Imports Microsoft.VisualBasic
Imports SytaVan.CLN__STD
Imports SytaVan.CLE__CLDP
Imports SytaVan.CLE__APP
Imports SytaVan.CLE__FRWK
Imports SytaVan.OgLib
Imports SytaVan.NTSBarCode
Imports System.Data.SqlTypes

Partial Public Class FRMMGTERM

    Inherits FRM__CHIL

    '*-----------------------------------------
    '* Inizializza TextBox
    '*-----------------------------------------
    Public Overridable Sub InitControls()

        ' Passing False opens the initialization bracket, and the call at the end passes True to
        ' close it. Both calls sit outside the Try, so the closing call still runs when a step
        ' inside throws, because the Catch swallows the exception.
        InitControlsBeginEndInit(Me, False)

        ' Both tables start empty and are filled only by CaricaCombo further down. b is bound to
        ' the import column combo and a to the export column combo, so swapping them would swap
        ' the two grids' column lists.
        Dim b As New DataTable
        Dim a As New DataTable

        ' One Try covers every step. If any NTSSetParam call throws, all later controls stay
        ' unconfigured and the InitControls script is not run.
        Try

            ' Unlike every other control here, this call passes only the label, with no oMenu
            ' argument.
            cbImpostaFile.NTSSetParam(oApp.Tr(Me, 128759950861372722, "Impostazione File"))

            'Nome file
            edNomeFile.NTSSetParam(oMenu, oApp.Tr(Me, 128571233823125000, "Nome file"), 0, True)

            'Separatore decimale
            edDecSep.NTSSetParam(oMenu, oApp.Tr(Me, 128571233822343750, "Separatore decimale"), 1, True)

            'Separatore di campo
            edSepField.NTSSetParam(oMenu, oApp.Tr(Me, 128571233822656250, "Separatore di campo"), 1, True)

            ' The option buttons carry the value each returns when selected. Here "F" stands for
            ' fixed positions and "S" for a field separator. The export and import panels reuse
            ' the same two letters further down.
            opFixed.NTSSetParam(oMenu, oApp.Tr(Me, 128571233822968750, "Posizioni fisse"), "F")
            opDelim.NTSSetParam(oMenu, oApp.Tr(Me, 128571233822812500, "Separat. di campo"), "S")
            ' "X" is its own value, separate from the single-key choices "C", "B" and "A" below.
            ' Code that reads the selected value must handle it as a fourth case, not as one of
            ' those three.
            opCodartBarcodeCodarfo.NTSSetParam(oMenu, oApp.Tr(Me, 129161457518144922, "Cod. articolo/Barcode/Cod. art. C/F."), "X")

            'Codici articoli
            opCodart.NTSSetParam(oMenu, oApp.Tr(Me, 128775259974828000, "Cod. articolo"), "C")
            ' The article key options return "C", "B" or "A". Any code that branches on the
            ' selected key must use these exact letters.
            opBarcode.NTSSetParam(oMenu, oApp.Tr(Me, 128571233821562500, "Barcode"), "B")
            opCodarfo.NTSSetParam(oMenu, oApp.Tr(Me, 128571233821406250, "Cod. art. C/F."), "A")

            'Visualizza file log con gli errori di importazione
            ckShowLog.NTSSetParam(oMenu, oApp.Tr(Me, 128571233821718750, "Visualizza file log con gli errori di importazione"), "-1", "0")

            'Ignora primo record
            ckIgnore1rk.NTSSetParam(oMenu, oApp.Tr(Me, 128571233821875000, "Ignora primo record"), "-1", "0")

            'Elimina il file a fine acquisizione
            ckDelFile.NTSSetParam(oMenu, oApp.Tr(Me, 128571233822031250, "Elimina il file a fine acquisizione"), "-1", "0")

            'Lancia il comando in modalità nascosta
            ckSilent.NTSSetParam(oMenu, oApp.Tr(Me, 128571233822187500, "Lancia il comando in modalità nascosta"), "-1", "0")

            'Rileva la quantità nel campo colli
            ckBarcodeConfez.NTSSetParam(oMenu, oApp.Tr(Me, 128571233820000000, "Rileva la quantità nel campo colli"), "-1", "0")

            'Esegui il comando
            ckExecute.NTSSetParam(oMenu, oApp.Tr(Me, 128571233823437500, "Esegui il comando"), "-1", "0")

            'Inizializzo Check 
            'Descrizione
            ckDescrizione.NTSSetParam(oMenu, oApp.Tr(Me, 128571233820625000, "Descrizione"), "-1", "0")

            'Descrizione interna
            ckDesint.NTSSetParam(oMenu, oApp.Tr(Me, 129037913420961597, "Descrizione interna"), "-1", "0")

            'Quantità
            ckQuant.NTSSetParam(oMenu, oApp.Tr(Me, 128571233820468750, "Quantità (*)"), "-1", "0")

            'Prezzo
            ckPrezzo.NTSSetParam(oMenu, oApp.Tr(Me, 128571233820312500, "Prezzo"), "-1", "0")

            'Sconto 1
            ckSconto1.NTSSetParam(oMenu, oApp.Tr(Me, 128775271769980000, "Sconto 1"), "S", "N")

            'Sconto 2 
            ckSconto2.NTSSetParam(oMenu, oApp.Tr(Me, 128775271768420000, "Sconto 2"), "S", "N")

            'Sconto 3
            ckSconto3.NTSSetParam(oMenu, oApp.Tr(Me, 128775271766860000, "Sconto 3"), "S", "N")

            'Sconto 4
            ckSconto4.NTSSetParam(oMenu, oApp.Tr(Me, 128775271765300000, "Sconto 4"), "S", "N")

            'Sconto 5
            ckSconto5.NTSSetParam(oMenu, oApp.Tr(Me, 128775271763740000, "Sconto 5"), "S", "N")

            'Sconto 6
            ckSconto6.NTSSetParam(oMenu, oApp.Tr(Me, 128775271762180000, "Sconto 6"), "S", "N")

            'Data consegna 
            ckDatcons.NTSSetParam(oMenu, oApp.Tr(Me, 129037914812103802, "Data consegna"), "S", "N")

            'Posizione articolo
            edPosArt.NTSSetParam(oMenu, oApp.Tr(Me, 128571233819375000, "Posizione articolo"), "0", 3, 0, 255)

            'Posizione descrizione
            edPosDescr.NTSSetParam(oMenu, oApp.Tr(Me, 128571233819843750, "Posizione descrizione"), "0", 3, 0, 255)

            'Posizione descrizione interna
            edPosDesint.NTSSetParam(oMenu, oApp.Tr(Me, 129037917377728802, "Posizione descrizione interna"), "0", 3, 0, 255)

            'Posizione prezzo
            edPosPre.NTSSetParam(oMenu, oApp.Tr(Me, 128571233819531250, "Posizione prezzo"), "0", 3, 0, 255)

            'Posizione quantità
            edPosQua.NTSSetParam(oMenu, oApp.Tr(Me, 128571233819687500, "Posizione quantità"), "0", 3, 0, 255)

            'Posizione sconto1
            edPosSc1.NTSSetParam(oMenu, oApp.Tr(Me, 128775271769824000, "Posizione sconto 1"), "0", 3, 0, 255)

            'Posizione sconto2
            edPosSc2.NTSSetParam(oMenu, oApp.Tr(Me, 128775271768264000, "Posizione sconto 2"), "0", 3, 0, 255)

            'Posizione sconto3
            edPosSc3.NTSSetParam(oMenu, oApp.Tr(Me, 128775271766704000, "Posizione sconto 3"), "0", 3, 0, 255)

            'Posizione sconto4
            edPosSc4.NTSSetParam(oMenu, oApp.Tr(Me, 128775271765144000, "Posizione sconto 4"), "0", 3, 0, 255)

            'Posizione sconto5
            edPosSc5.NTSSetParam(oMenu, oApp.Tr(Me, 128775271763584000, "Posizione sconto 5"), "0", 3, 0, 255)

            'Posizione sconto6
            edPosSc6.NTSSetParam(oMenu, oApp.Tr(Me, 128775271762024000, "Posizione sconto 6"), "0", 3, 0, 255)

            'Posizione data consegna
            edPosDatcons.NTSSetParam(oMenu, oApp.Tr(Me, 129037918707103802, "Posizione data consegna"), "0", 3, 0, 255)

            'Articolo da
            edArtDa.NTSSetParam(oMenu, oApp.Tr(Me, 128571233818593750, "Articoo DA"), "0", 4, 0, 9999)

            'Descrizione da
            edDescrDa.NTSSetParam(oMenu, oApp.Tr(Me, 128571233817968750, "Descrizione DA"), "0", 4, 0, 9999)

            'Descrizione interna DA
            edDesintDa.NTSSetParam(oMenu, oApp.Tr(Me, 129037916537416302, "Descrizione interna DA"), "0", 4, 0, 9999)

            'Quantità da
            edQuantDa.NTSSetParam(oMenu, oApp.Tr(Me, 128571233817343750, "Quantità DA"), "0", 4, 0, 9999)

            'Prezzo DA
            edPreDa.NTSSetParam(oMenu, oApp.Tr(Me, 128571233816718750, "Prezzo DA"), "0", 4, 0, 9999)

            'Sconto 1 DA
            edSc1Da.NTSSetParam(oMenu, oApp.Tr(Me, 128775271769512000, "Sconto 1 DA"), "0", 4, 0, 9999)

            'Sconto 2 DA
            edSc2Da.NTSSetParam(oMenu, oApp.Tr(Me, 128775271767952000, "Sconto 2 DA"), "0", 4, 0, 9999)

            'Sconto 3 DA
            edSc3Da.NTSSetParam(oMenu, oApp.Tr(Me, 128775271766392000, "Sconto 3 DA"), "0", 4, 0, 9999)

            'Sconto 4 DA
            edSc4Da.NTSSetParam(oMenu, oApp.Tr(Me, 128775271764832000, "Sconto 4 DA"), "0", 4, 0, 9999)

            'Sconto 5 DA
            edSc5Da.NTSSetParam(oMenu, oApp.Tr(Me, 128775271763272000, "Sconto 5 DA"), "0", 4, 0, 9999)

            'Sconto 6 DA
            edSc6Da.NTSSetParam(oMenu, oApp.Tr(Me, 128775271761712000, "Sconto 6 DA"), "0", 4, 0, 9999)

            'Data consegna DA
            edDatconsDa.NTSSetParam(oMenu, oApp.Tr(Me, 129037919355541302, "Data consegna DA"), "0", 4, 0, 9999)

            'Articolo A
            edArtA.NTSSetParam(oMenu, oApp.Tr(Me, 128571233818437500, "Articolo A"), "0", 4, 0, 9999)

            'Descrizione A
            edDescrA.NTSSetParam(oMenu, oApp.Tr(Me, 128571233817812500, "Descrizione A"), "0", 4, 0, 9999)

            'Descrizione interna A
            edDesintA.NTSSetParam(oMenu, oApp.Tr(Me, 129037920091791302, "Descrizione interna A"), "0", 4, 0, 9999)

            'Prezzo A
            edPreA.NTSSetParam(oMenu, oApp.Tr(Me, 128571233816562500, "Prezzo A"), "0", 4, 0, 9999)

            'Quantità A 
            edQuantA.NTSSetParam(oMenu, oApp.Tr(Me, 128571233817187500, "Quantità A"), "0", 4, 0, 9999)

            'Sconto 1 A
            edSc1A.NTSSetParam(oMenu, oApp.Tr(Me, 128775271769356000, "Sconto 1 A"), "0", 4, 0, 9999)

            'Sconto 2 A
            edSc2A.NTSSetParam(oMenu, oApp.Tr(Me, 128775271767796000, "Sconto 2 A"), "0", 4, 0, 9999)

            'Sconto 3 A
            edSc3A.NTSSetParam(oMenu, oApp.Tr(Me, 128775271766236000, "Sconto 3 A"), "0", 4, 0, 9999)

            'Sconto 4 A
            edSc4A.NTSSetParam(oMenu, oApp.Tr(Me, 128775271764676000, "Sconto 4 A"), "0", 4, 0, 9999)

            'Sconto 5 A
            edSc5A.NTSSetParam(oMenu, oApp.Tr(Me, 128775271763116000, "Sconto 5 A"), "0", 4, 0, 9999)

            'Sconto 6 A
            edSc6A.NTSSetParam(oMenu, oApp.Tr(Me, 128775271761556000, "Sconto 6 A"), "0", 4, 0, 9999)

            'Data consegna A
            edDatconsA.NTSSetParam(oMenu, oApp.Tr(Me, 129037920469760052, "Data consegna A"), "0", 4, 0, 9999)

            ' The divisor edits pass 1 where the other numeric edits pass 0 in the next-to-last
            ' argument, and they use 5 and 10000 as the last two arguments. In every numeric edit
            ' here the width argument equals the digit count of the last value: 3 with 255, 4 with
            ' 9999, 5 with 10000 and 6 with 999999.
            edDivPrezzo.NTSSetParam(oMenu, oApp.Tr(Me, 128571233815937500, "Dividi prezzo"), "0", 5, 1, 10000)
            ' The quantity divisor is set up exactly like the price divisor, with the same 1 and
            ' 10000 arguments.
            edDivQuant.NTSSetParam(oMenu, oApp.Tr(Me, 128571233816093750, "Dividi quantità"), "0", 5, 1, 10000)
            ' The six discount divisors repeat the price divisor's arguments. Only the label and
            ' the control change from one discount to the next.
            edDivSc1.NTSSetParam(oMenu, oApp.Tr(Me, 128775271768888000, "Dividi sconto 1"), "0", 5, 1, 10000)
            edDivSc2.NTSSetParam(oMenu, oApp.Tr(Me, 128775271767328000, "Dividi sconto 2"), "0", 5, 1, 10000)
            edDivSc3.NTSSetParam(oMenu, oApp.Tr(Me, 128775271765768000, "Dividi sconto 3"), "0", 5, 1, 10000)
            edDivSc4.NTSSetParam(oMenu, oApp.Tr(Me, 128775271764208000, "Dividi sconto 4"), "0", 5, 1, 10000)
            edDivSc5.NTSSetParam(oMenu, oApp.Tr(Me, 128775271762648000, "Dividi sconto 5"), "0", 5, 1, 10000)
            edDivSc6.NTSSetParam(oMenu, oApp.Tr(Me, 128775271761088000, "Dividi sconto 6"), "0", 5, 1, 10000)

            'Grigia file configurati Esporta
            grvExport.NTSSetParam(oMenu, oApp.Tr(Me, 129247180876718750, "Esportazione"))

            'Griglia file configurati Importa
            grvImport.NTSSetParam(oMenu, oApp.Tr(Me, 129247180890937500, "Importazione"))

            'Check Esegui file 
            ckExecuteE.NTSSetParam(oMenu, oApp.Tr(Me, 129247180923593750, "Esegui il comando"), "S", "N")
            ' The export panel is set up the same way as the import panel: run command, show log,
            ' hidden mode, file name, separator, and delimited or fixed layout. Only "Genera
            ' tracciato" is unique to export.
            ckShowLogE.NTSSetParam(oMenu, oApp.Tr(Me, 129247180923906250, "Visualizza file log con gli errori di importazione"), "S", "N")
            ' This is an "S"/"N" check box like the rest of the E panel.
            ckGenTracciatoE.NTSSetParam(oMenu, oApp.Tr(Me, 129247180924218750, "Genera tracciato"), "S", "N")
            ' The export file name edit passes only 0 after the label. It has no trailing True,
            ' unlike edNomeFile near the top.
            edNomeFileE.NTSSetParam(oMenu, oApp.Tr(Me, 129247180924531250, "Nome file"), 0)
            ' Silent-mode flag for the export panel, using "S"/"N".
            ckSilentE.NTSSetParam(oMenu, oApp.Tr(Me, 129247180924687500, "Lancia il comando in modalità nascosta"), "S", "N")
            ' The separator edit passes 1 where the file name edit passes 0. The import separators
            ' use the same value.
            edSepFieldE.NTSSetParam(oMenu, oApp.Tr(Me, 129247180925312500, "Separatore"), 1)
            ' These return the same "S" and "F" values as opDelim and opFixed, so one reading
            ' routine can serve both panels.
            opDelimE.NTSSetParam(oMenu, oApp.Tr(Me, 129247180925468750, "Separat. di campo"), "S")
            opFixedE.NTSSetParam(oMenu, oApp.Tr(Me, 129247180925625000, "Posizioni fisse"), "F")

            'Check Importa
            ckProvvI.NTSSetParam(oMenu, oApp.Tr(Me, 129247180925937500, "Ricalcola provvigioni"), "S", "N")
            ckScontiI.NTSSetParam(oMenu, oApp.Tr(Me, 129247180926093750, "Ricalcola sconti"), "S", "N")
            ckPrezziI.NTSSetParam(oMenu, oApp.Tr(Me, 129247180926250000, "Ricalcola prezzi"), "S", "N")
            ckExecuteI.NTSSetParam(oMenu, oApp.Tr(Me, 129247180926406250, "Esegui il comando"), "S", "N")
            ckShowLogI.NTSSetParam(oMenu, oApp.Tr(Me, 129247180926718750, "Visualizza file log con gli errori di importazione"), "S", "N")
            ' This is the import panel's own "ignore first record" flag. It uses "S"/"N", while
            ' ckIgnore1rk above uses "-1"/"0".
            ckIgnore1rkI.NTSSetParam(oMenu, oApp.Tr(Me, 129247180927031250, "Ignora primo record"), "S", "N")
            ckDelFileI.NTSSetParam(oMenu, oApp.Tr(Me, 129247180927343750, "Elimina il file a fine acquisizione"), "S", "N")
            ' The import file name edit passes 0 without True, matching edNomeFileE.
            edNomeFileI.NTSSetParam(oMenu, oApp.Tr(Me, 129247180927500000, "Nome file"), 0)
            ckSilentI.NTSSetParam(oMenu, oApp.Tr(Me, 129247180927656250, "Lancia il comando in modalità nascosta"), "S", "N")
            ' The decimal separator edit passes 1, the same as edDecSep, but without the trailing
            ' True.
            edDecSepI.NTSSetParam(oMenu, oApp.Tr(Me, 129247180928125000, "Separatore decimale"), 1)
            edSepFieldI.NTSSetParam(oMenu, oApp.Tr(Me, 129247180928437500, "Separatore"), 1)
            ' The import layout options return "S" and "F", the same as the other two option
            ' pairs.
            opDelimI.NTSSetParam(oMenu, oApp.Tr(Me, 129247180928593750, "Separat. di campo"), "S")
            opFixedI.NTSSetParam(oMenu, oApp.Tr(Me, 129247180928750000, "Posizioni fisse"), "F")

            'Inizializzo Check 
            'Inserisci tipo riga in export
            ckTipoRigaE.NTSSetParam(oMenu, oApp.Tr(Me, 129253138528125000, "Inserisci tipo riga"), "S", "N")

            'QtaTaglia
            edQtaTagliaE.NTSSetParam(oMenu, oApp.Tr(Me, 129253138528281250, "Lunghezza quantità taglia"), "0", 4, 0, 9999)

            'QtaMatricole
            edQtaMatrE.NTSSetParam(oMenu, oApp.Tr(Me, 129253138528437500, "Lunghezza quantità matricole"), "0", 4, 0, 9999)

            'Taglia
            edTagliaE.NTSSetParam(oMenu, oApp.Tr(Me, 129253138528593750, "Lunghezza taglia"), "0", 4, 0, 9999)

            'Matricole
            edMatrE.NTSSetParam(oMenu, oApp.Tr(Me, 129253138528750000, "Lunghezza matricole"), "0", 4, 0, 9999)

            'Esporta taglia
            ckTagliaE.NTSSetParam(oMenu, oApp.Tr(Me, 129253138529218750, "Esporta taglia"), "S", "N")

            'Esporta matricole
            ckMatricE.NTSSetParam(oMenu, oApp.Tr(Me, 129253138529687500, "Esporta matricole"), "S", "N")

            ' These mirror the export length edits set up just above, with the same "0", 4, 0,
            ' 9999 arguments. The label here reads "Usa tipo riga", where the export panel reads
            ' "Inserisci tipo riga".
            ckTipoRigaI.NTSSetParam(oMenu, oApp.Tr(Me, 129253138532031250, "Usa tipo riga"), "S", "N")
            ' The size quantity length on the import side is set up the same way as edQtaTagliaE.
            edQtaTagliaI.NTSSetParam(oMenu, oApp.Tr(Me, 129253138532187500, "Lunghezza quantità taglia"), "0", 4, 0, 9999)
            edQtaMatrI.NTSSetParam(oMenu, oApp.Tr(Me, 129253138532343750, "Lunghezza quantità matricole"), "0", 4, 0, 9999)
            edTagliaI.NTSSetParam(oMenu, oApp.Tr(Me, 129253138532500000, "Lunghezza taglia"), "0", 4, 0, 9999)
            ' This edit is named edMatricI, while the export edit is edMatrE. Use the names
            ' exactly as they stand when referring to them.
            edMatricI.NTSSetParam(oMenu, oApp.Tr(Me, 129253138532656250, "Lunghezza matricole"), "0", 4, 0, 9999)

            'Importa taglia
            ckTagliaI.NTSSetParam(oMenu, oApp.Tr(Me, 129253138533125000, "Importa taglia"), "S", "N")

            'Importa matricole
            ckMatricI.NTSSetParam(oMenu, oApp.Tr(Me, 129253138533593750, "Importa matricole"), "S", "N")

            'caricamento delle tabelle che popolano la griglia
            CaricaCombo(b, a)

            ' The column combo depends on a having been filled by CaricaCombo on the line above.
            ' The table must contain the columns "val" and "cod" named here, or the binding has
            ' nothing to show.
            xx_nomee.NTSSetParamCMB(oMenu, oApp.Tr(Me, 129247797403107666, "Colonna"), a, "val", "cod")
            ' Position and length in the grid accept six digits, 0 to 999999, which is wider than
            ' the 3-digit and 4-digit field edits on the form.
            xx_pose.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129247797403263916, "Posizione"), "0", 6, 0, 999999)
            xx_lune.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129247797403420166, "Lunghezza"), "0", 6, 0, 999999)
            ' Like the form's divisor edits, the grid divisor columns pass 1 where position and
            ' length pass 0.
            xx_dive.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129247797403576416, "divedi per"), "0", 6, 1, 999999)

            ' The import grid column combo binds table b, which needs the same "val" and "cod"
            ' columns.
            xx_nomei.NTSSetParamCMB(oMenu, oApp.Tr(Me, 129247797406232666, "Colonna"), b, "val", "cod")
            xx_posi.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129247797406388916, "Posizione"), "0", 6, 0, 999999)
            xx_luni.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129247797406545166, "Lunghezza"), "0", 6, 0, 999999)
            ' These arguments repeat the export divisor column, xx_dive, in every value.
            xx_divi.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129247797406701416, "Dividi per"), "0", 6, 1, 999999)

            ' The script hook runs only after every control has its parameters, so a script can
            ' adjust them. It is the last step inside the Try, so it is skipped if any earlier
            ' step throws.
            NTSScriptExec("InitControls", Me, Nothing)

        Catch ex As Exception

            ' GestError receives the exception together with oApp.InfoError and oApp.ErrorLogFile.
            ' The exception is not rethrown, so callers of InitControls never see it.
            Dim Msg As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try

        ' Passing True closes the bracket that was opened with False at the start. Because this
        ' line sits after the Catch, it runs on both the normal path and the error path.
        InitControlsBeginEndInit(Me, True)

    End Sub


End Class
