' Checks the terminal-file settings typed on the form and, once every check passes, writes them
' through oMenu.SaveSettingBus under the owner and key in oCleDocu.strTermPrgOwner and
' oCleDocu.strTermKey, then closes the form. One handler does all of it, top to bottom. First come
' required-field checks for the main file, the import tab and the export tab. Then come layout
' checks that depend on the file mode: distinct positions for separated fields, or ordered,
' non-overlapping column ranges for fixed fields. Then come row checks on oCleDocu.dttImport and
' oCleDocu.dttExport. Any failed check shows an error and returns before anything is saved. Saving
' writes flat settings for the main file and packs the import and export layouts into one string
' each.
Option Strict Off
Option Explicit On

Imports System.IO
Imports BeKons
Imports BeUtils
Imports BeFrameWork
Imports System.Windows.Forms
Imports SytaVan.CLN__STD
Imports SytaVan.CLE__CLDP
Imports SytaVan.CLE__APP
Imports System.Data.OleDb
Imports BE_DataEngine.NTSOleDbConnection
Imports System.Drawing
Imports SytaVan.CLN__STRINGHE
Imports System.Data.SqlClient
Imports BeExpression
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.Utils
Imports DevExpress.XtraLayout.Utils


#Region " Form Gestione - FRMMGTERM_F (File) "
Partial Public Class FRMMGTERM_F
    Inherits FRM__CHIL

    ''' <summary>
    ''' Handles the OK button. All validation sits before the first SaveSettingBus call and every
    ''' failed check leaves with Exit Sub, so a rejected form changes no stored setting. An
    ''' exception anywhere in the body is passed to GestError and the form stays open. Any settings
    ''' written before that exception stay written, because nothing in this method undoes them.
    ''' </summary>
    Public Overridable Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        ' Hold the sorted import and export layout rows. They are filled by the row checks further
        ' down and read again when the layouts are packed for saving. Both steps use the same
        ' file-name test, so the arrays are populated whenever they are read.
        Dim drwI() As DataRow = Nothing
        Dim drwE() As DataRow = Nothing
        ' str takes the GestError result, strFileSettings holds the packed import or export layout
        ' string, and strTipoArt holds the code saved for the cbCampi selection.
        Dim str, strFileSettings, strTipoArt As String

        Try
            ' i and j index the import and export rows. nImp and nExp count the rows that
            ' reference the article in each layout.
            Dim i, j, nImp, nExp As Integer

            ' A command is required only when the run-command option is ticked. With it unticked
            ' an empty command box is accepted, and the command is not saved further down either.
            If ckExecute.Checked Then
                If lbCommand.Text.Trim = "" Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 129247970939133080, "File terminale: Comando da eseguire obbligatorio."))
                    Exit Sub
                End If
            End If
            ' The main file name is always required, whatever tab is selected. It is tested after
            ' Trim, so a name made only of blanks is rejected.
            If edNomeFile.Text.Trim = "" Then
                oApp.MsgBoxErr(oApp.Tr(Me, 129247970954133080, "File terminale: Nome di file obbligatorio."))
                Exit Sub
            End If
            ' This check uses the raw text without Trim, unlike the file-name and decimal checks.
            ' A single space typed in the box therefore counts as a valid field separator. The
            ' check applies only to separated files; fixed files need no separator.
            If opDelim.Checked Then
                If edSepField.Text = "" Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 129247970963195580, "File terminale: Separatore di campo obbligatorio."))
                    Exit Sub
                End If
            End If
            ' The decimal separator goes through two steps. This step rejects an empty or
            ' all-blank box. The next step requires the untrimmed text to be exactly one comma or
            ' one period, so ' .' with a leading space passes here and fails there.
            If edDecSep.Text.Trim = "" Then
                oApp.MsgBoxErr(oApp.Tr(Me, 129247970984289330, "File terminale: Separatore decimale obbligatorio."))
                Exit Sub
            End If
            ' Both sides of And are string inequalities, so the whole condition is true for any
            ' text other than ',' or '.'. For example ';' fails the check, and so does ',,'.
            If edDecSep.Text <> "," And edDecSep.Text <> "." Then
                oApp.MsgBoxErr(oApp.Tr(Me, 129247970995383080, "File terminale: Il separatore decimale deve essere '.' (punto) o ',' (virgola)."))
                Exit Sub
            End If

            ' Import-tab field checks run only while tab page 2 of tcImport is selected, and
            ' export-tab checks only while page 1 is selected. Whether each layout is saved
            ' depends instead on its file name. Settings on a tab that is not selected skip these
            ' field checks, but their layout rows are still checked further down.
            If tcImport.SelectedTabPageIndex = 2 Then
                If edNomeFileI.Text.Trim = "" Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 129597725836875000, "Importazione: Nome di file obbligatorio."))
                    Exit Sub
                End If
                ' Same rule as the main file: an import command is required only when its run
                ' option is ticked.
                If ckExecuteI.Checked Then
                    If lbCommandI.Text.Trim = "" Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 129247971011945580, "Importazione: Comando da eseguire obbligatorio."))
                        Exit Sub
                    End If
                End If
                ' The import field separator is also tested without Trim, so a space is accepted
                ' as the separator here too.
                If opDelimI.Checked Then
                    If edSepFieldI.Text = "" Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 129247971035070580, "Importazione: Separatore di campo obbligatorio."))
                        Exit Sub
                    End If
                End If
                ' The import file has its own decimal separator. It follows the same two-step rule
                ' as the main one and is written into the packed import string below.
                If edDecSepI.Text.Trim = "" Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 129247971052414330, "Importazione: Separatore decimale obbligatorio."))
                    Exit Sub
                End If
                If edDecSepI.Text <> "," And edDecSepI.Text <> "." Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 129247971064133080, "Importazione: Il separatore decimale deve essere '.' (punto) o ',' (virgola)."))
                    Exit Sub
                End If
            End If

            ' The export tab has no decimal-separator check. The packed export string written
            ' below carries no decimal separator.
            If tcImport.SelectedTabPageIndex = 1 Then
                If edNomeFileE.Text.Trim = "" Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 129597725827031250, "Esportazione: Nome di file obbligatorio."))
                    Exit Sub
                End If
                ' An export command is required only when the export run option is ticked.
                If ckExecuteE.Checked Then
                    If lbCommandE.Text.Trim = "" Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 129247971079445580, "Esportazione: Comando da eseguire obbligatorio."))
                        Exit Sub
                    End If
                End If
                ' The export field separator is needed only for separated export files. Like the
                ' other separator checks it uses the untrimmed text.
                If opDelimE.Checked Then
                    If edSepFieldE.Text = "" Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 129247971107101830, "Esportazione: Separatore di campo obbligatorio."))
                        Exit Sub
                    End If
                End If
            End If

            ' This branch chooses between two layout models. With opFixed unticked, each field is
            ' a single position number in a separated line, so fields only need distinct
            ' positions. With opFixed ticked, each field is a start-to-end column range, so every
            ' range must be ordered and must not overlap another. The article field has no enable
            ' checkbox and takes part in every check of its mode. The other seven fields are
            ' checked only when their own checkbox is ticked.
            If Not opFixed.Checked Then

                If ckDescrizione.Checked Then
                    ' Positions are compared as the raw edit-box text with exact string equality,
                    ' not as numbers. Article '3' and description '3' are rejected, while article
                    ' '3' and description '4' pass.
                    If edPosArt.Text = edPosDescr.Text Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 128571245200312500, "La posizione del campo descrizione non deve essere uguale alla posizione del campo articolo."))
                        Exit Sub
                    End If
                End If

                ' The article position is compared against each of the seven optional fields in
                ' turn. Each comparison is skipped when that field's checkbox is off, so a
                ' disabled field may hold the article's position.
                If ckDesint.Checked Then
                    If edPosArt.Text = edPosDesint.Text Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 129037935620266712, "La posizione del campo descrizione interna non deve essere uguale alla posizione del campo articolo."))
                        Exit Sub
                    End If
                End If

                ' The quantity position must differ from the article position, but only while
                ' quantity is enabled.
                If ckQuant.Checked Then
                    If edPosArt.Text = edPosQua.Text Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 128571245342031250, "La posizione del campo articolo non deve essere uguale alla posizione del campo quantità."))
                        Exit Sub
                    End If
                End If

                If ckPrezzo.Checked Then
                    If edPosArt.Text = edPosPre.Text Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 128775260054076000, "La posizione del campo articolo non deve essere uguale alla posizione del campo prezzo."))
                        Exit Sub
                    End If
                End If

                If ckSconto1.Checked Then
                    If edPosArt.Text = edPosSc1.Text Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 128775253933208000, "La posizione del campo articolo non deve essere uguale alla posizione del campo sconto 1."))
                        Exit Sub
                    End If
                End If

                If ckSconto2.Checked Then
                    If edPosArt.Text = edPosSc2.Text Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 128775253920572000, "La posizione del campo articolo non deve essere uguale alla posizione del campo sconto 2."))
                        Exit Sub
                    End If
                End If

                If ckDatcons.Checked Then
                    If edPosArt.Text = edPosDatcons.Text Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 129037935938860462, "La posizione del campo articolo non deve essere uguale alla posizione del campo data consegna."))
                        Exit Sub
                    End If
                End If

                ' From here on, optional fields are compared with each other. A pair is checked
                ' only when both checkboxes are ticked. For example, with description ticked and
                ' internal description unticked, both boxes may hold '2' and the form still saves.
                If ckDescrizione.Checked And ckDesint.Checked Then
                    If edPosDescr.Text = edPosDesint.Text Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 129037936313860462, "La posizione del campo descrizione non deve essere uguale alla posizione del campo descrizione interna."))
                        Exit Sub
                    End If
                End If
                ' Description is compared against quantità, prezzo, sconto 1, sconto 2 and data
                ' consegna, in that order. The first clash found produces the only message shown.
                If ckDescrizione.Checked And ckQuant.Checked Then
                    If edPosDescr.Text = edPosQua.Text Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 128775254565320000, "La posizione del campo descrizione non deve essere uguale alla posizione del campo quantità."))
                        Exit Sub
                    End If
                End If

                If ckDescrizione.Checked And ckPrezzo.Checked Then
                    If edPosDescr.Text = edPosPre.Text Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 128775254545508000, "La posizione del campo descrizione non deve essere uguale alla posizione del campo prezzo."))
                        Exit Sub
                    End If
                End If

                If ckDescrizione.Checked And ckSconto1.Checked Then
                    If edPosDescr.Text = edPosSc1.Text Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 128775254533340000, "La posizione del campo descrizione non deve essere uguale alla posizione del campo sconto 1."))
                        Exit Sub
                    End If
                End If

                If ckDescrizione.Checked And ckSconto2.Checked Then
                    If edPosDescr.Text = edPosSc2.Text Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 128775254518052000, "La posizione del campo descrizione non deve essere uguale alla posizione del campo sconto 2."))
                        Exit Sub
                    End If
                End If

                If ckDescrizione.Checked And ckDatcons.Checked Then
                    If edPosDescr.Text = edPosDatcons.Text Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 129037936763860462, "La posizione del campo descrizione non deve essere uguale alla posizione del campo data consegna."))
                        Exit Sub
                    End If
                End If
                ' Internal description is compared against quantità, prezzo, sconto 1, sconto 2
                ' and data consegna. Its comparison with description was already done above.
                If ckQuant.Checked And ckDesint.Checked Then
                    If edPosDesint.Text = edPosQua.Text Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 129037937372922962, "La posizione del campo descrizione interna non deve essere uguale alla posizione del campo quantità."))
                        Exit Sub
                    End If
                End If

                If ckPrezzo.Checked And ckDesint.Checked Then
                    If edPosDesint.Text = edPosPre.Text Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 129037937944641712, "La posizione del campo descrizione interna non deve essere uguale alla posizione del campo prezzo."))
                        Exit Sub
                    End If
                End If

                If ckSconto1.Checked And ckDesint.Checked Then
                    If edPosDesint.Text = edPosSc1.Text Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 129037938254641712, "La posizione del campo descrizione interna non deve essere uguale alla posizione del campo sconto 1."))
                        Exit Sub
                    End If
                End If

                If ckSconto2.Checked And ckDesint.Checked Then
                    If edPosDesint.Text = edPosSc2.Text Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 129037938587766712, "La posizione del campo descrizione interna non deve essere uguale alla posizione del campo sconto 2."))
                        Exit Sub
                    End If
                End If

                If ckDatcons.Checked And ckDesint.Checked Then
                    If edPosDesint.Text = edPosDatcons.Text Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 129037939639016712, "La posizione del campo descrizione interna non deve essere uguale alla posizione del campo data consegna."))
                        Exit Sub
                    End If
                End If

                ' Quantity is compared against prezzo, sconto 1, sconto 2 and data consegna. After
                ' that, prezzo is compared against sconto 1, sconto 2 and data consegna.
                If ckPrezzo.Checked And ckQuant.Checked Then
                    If edPosQua.Text = edPosPre.Text Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 128775254887304000, "La posizione del campo quantità non deve essere uguale alla posizione del campo prezzo."))
                        Exit Sub
                    End If
                End If

                If ckSconto1.Checked And ckQuant.Checked Then
                    If edPosQua.Text = edPosSc1.Text Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 128775254871080000, "La posizione del campo quantità non deve essere uguale alla posizione del campo sconto 1."))
                        Exit Sub
                    End If
                End If

                If ckSconto2.Checked And ckQuant.Checked Then
                    If edPosQua.Text = edPosSc2.Text Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 128775254857352000, "La posizione del campo quantità non deve essere uguale alla posizione del campo sconto 2."))
                        Exit Sub
                    End If
                End If

                If ckDatcons.Checked And ckQuant.Checked Then
                    If edPosQua.Text = edPosDatcons.Text Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 129037939900579212, "La posizione del campo quantità non deve essere uguale alla posizione del campo data consegna."))
                        Exit Sub
                    End If
                End If

                ' Price against the two discount fields and the delivery-date field closes the
                ' separated-mode checks. Once they all pass, control jumps past the fixed-mode
                ' block to the row checks.
                If ckSconto1.Checked And ckPrezzo.Checked Then
                    If edPosPre.Text = edPosSc1.Text Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 128775255545070000, "La posizione del campo prezzo non deve essere uguale alla posizione del campo sconto 1."))
                        Exit Sub
                    End If
                End If

                If ckSconto2.Checked And ckPrezzo.Checked Then
                    If edPosPre.Text = edPosSc2.Text Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 128775255530250000, "La posizione del campo prezzo non deve essere uguale alla posizione del campo sconto 2."))
                        Exit Sub
                    End If
                End If

                If ckDatcons.Checked And ckPrezzo.Checked Then
                    If edPosPre.Text = edPosDatcons.Text Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 129037940137297962, "La posizione del campo prezzo non deve essere uguale alla posizione del campo data consegna."))
                        Exit Sub
                    End If
                End If

            Else

                ' Fixed layout, stage one. Each field's start column must not exceed its end
                ' column, comparing the NTSCInt results of the two boxes. Equal values pass, so
                ' start 5 and end 5 gives a one-column field. The article range is always checked;
                ' the optional fields only when enabled. The overlap tests further down assume
                ' ordered ranges, which is why these checks come first.
                If NTSCInt(edArtDa.Text) > NTSCInt(edArtA.Text) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 128571247651250000, "La posizione iniziale del campo articolo non deve superare quella finale."))
                    Exit Sub
                End If

                ' Description range order check. Start 12 and end 8 is rejected here, before any
                ' overlap test sees that inverted range.
                If ckDescrizione.Checked Then
                    If NTSCInt(edDescrDa.Text) > NTSCInt(edDescrA.Text) Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 128571247881875000, "La posizione iniziale del campo descrizione non deve superare quella finale."))
                        Exit Sub
                    End If
                End If

                ' Same ordering rule for internal description, then for quantità, prezzo, the two
                ' discounts and data consegna below.
                If ckDesint.Checked Then
                    If NTSCInt(edDesintDa.Text) > NTSCInt(edDesintA.Text) Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 129037940556204212, "La posizione iniziale del campo descrizione interna non deve superare quella finale."))
                        Exit Sub
                    End If
                End If

                If ckQuant.Checked Then
                    If NTSCInt(edQuantDa.Text) > NTSCInt(edQuantA.Text) Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 128571248041718750, "La posizione iniziale del campo quantità non deve superare quella finale."))
                        Exit Sub
                    End If
                End If

                If ckPrezzo.Checked Then
                    If NTSCInt(edPreDa.Text) > NTSCInt(edPreA.Text) Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 128571248171093750, "La posizione iniziale del campo prezzo non deve superare quella finale."))
                        Exit Sub
                    End If
                End If

                If ckSconto1.Checked Then
                    If NTSCInt(edSc1Da.Text) > NTSCInt(edSc1A.Text) Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 128775256369062000, "La posizione iniziale del campo sconto 1 non deve superare quella finale."))
                        Exit Sub
                    End If
                End If

                If ckSconto2.Checked Then
                    If NTSCInt(edSc2Da.Text) > NTSCInt(edSc2A.Text) Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 128775256352994000, "La posizione iniziale del campo sconto 2 non deve superare quella finale."))
                        Exit Sub
                    End If
                End If

                If ckDatcons.Checked Then
                    If NTSCInt(edDatconsDa.Text) > NTSCInt(edDatconsA.Text) Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 129037940896516712, "La posizione iniziale del campo data consegna non deve superare quella finale."))
                        Exit Sub
                    End If
                End If

                ' Stage two is pairwise overlap. A test is true when either end of one range lies
                ' inside the other, or either end of the other lies inside the first, with
                ' inclusive bounds. Article 1-10 with description 5-20 fails because 5 is in
                ' 1..10. Article 1-10 with description 11-20 passes because no endpoint falls
                ' inside the other range. Article 1-10 with description 10-15 fails because both
                ' use column 10.
                If ckDescrizione.Checked Then
                    ' The last two clauses catch full containment. With description 1-10 and
                    ' article 3-4, neither description endpoint lies in 3..4. The article start 3
                    ' does lie in 1..10, so the pair is still rejected.
                    If (((NTSCInt(edDescrDa.Text) >= NTSCInt(edArtDa.Text)) And (NTSCInt(edDescrDa.Text) <= NTSCInt(edArtA.Text))) Or ((NTSCInt(edDescrA.Text) >= NTSCInt(edArtDa.Text)) And (NTSCInt(edDescrA.Text) <= NTSCInt(edArtA.Text))) Or ((NTSCInt(edArtDa.Text) >= NTSCInt(edDescrDa.Text)) And (NTSCInt(edArtDa.Text) <= NTSCInt(edDescrA.Text))) Or ((NTSCInt(edArtA.Text) >= NTSCInt(edDescrDa.Text)) And (NTSCInt(edArtA.Text) <= NTSCInt(edDescrA.Text)))) Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 128775256806486000, "La posizione del campo descrizione non deve essere inclusa nella posizione del campo articolo e viceversa."))
                        Exit Sub
                    End If
                End If

                ' Internal description against the article range uses the same four-endpoint test.
                ' For example, 20-29 against article 1-19 passes, and 19-29 against it fails at
                ' column 19.
                If ckDesint.Checked Then
                    If (((NTSCInt(edDesintDa.Text) >= NTSCInt(edArtDa.Text)) And (NTSCInt(edDesintDa.Text) <= NTSCInt(edArtA.Text))) Or ((NTSCInt(edDesintA.Text) >= NTSCInt(edArtDa.Text)) And (NTSCInt(edDesintA.Text) <= NTSCInt(edArtA.Text))) Or ((NTSCInt(edArtDa.Text) >= NTSCInt(edDesintDa.Text)) And (NTSCInt(edArtDa.Text) <= NTSCInt(edDesintA.Text))) Or ((NTSCInt(edArtA.Text) >= NTSCInt(edDesintDa.Text)) And (NTSCInt(edArtA.Text) <= NTSCInt(edDesintA.Text)))) Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 129037942606086852, "La posizione del campo descrizione interna non deve essere inclusa nella posizione del campo articolo e viceversa."))
                        Exit Sub
                    End If
                End If

                ' Quantity range against the article range. Quantity 30-35 with article 1-13
                ' passes, and quantity 13-20 fails because it shares column 13.
                If ckQuant.Checked Then
                    If (((NTSCInt(edQuantDa.Text) >= NTSCInt(edArtDa.Text)) And (NTSCInt(edQuantDa.Text) <= NTSCInt(edArtA.Text))) Or ((NTSCInt(edQuantA.Text) >= NTSCInt(edArtDa.Text)) And (NTSCInt(edQuantA.Text) <= NTSCInt(edArtA.Text))) Or ((NTSCInt(edArtDa.Text) >= NTSCInt(edQuantDa.Text)) And (NTSCInt(edArtDa.Text) <= NTSCInt(edQuantA.Text))) Or ((NTSCInt(edArtA.Text) >= NTSCInt(edQuantDa.Text)) And (NTSCInt(edArtA.Text) <= NTSCInt(edQuantA.Text)))) Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 128775256779498000, "La posizione del campo quantità non deve essere inclusa nella posizione del campo articolo e viceversa."))
                        Exit Sub
                    End If
                End If

                ' Price range against the article range follows the same inclusive rule.
                If ckPrezzo.Checked Then
                    If (((NTSCInt(edPreDa.Text) >= NTSCInt(edArtDa.Text)) And (NTSCInt(edPreDa.Text) <= NTSCInt(edArtA.Text))) Or ((NTSCInt(edPreA.Text) >= NTSCInt(edArtDa.Text)) And (NTSCInt(edPreA.Text) <= NTSCInt(edArtA.Text))) Or ((NTSCInt(edArtDa.Text) >= NTSCInt(edPreDa.Text)) And (NTSCInt(edArtDa.Text) <= NTSCInt(edPreA.Text))) Or ((NTSCInt(edArtA.Text) >= NTSCInt(edPreDa.Text)) And (NTSCInt(edArtA.Text) <= NTSCInt(edPreA.Text)))) Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 128775256761714000, "La posizione del campo prezzo non deve essere inclusa nella posizione del campo articolo e viceversa."))
                        Exit Sub
                    End If
                End If

                If ckSconto1.Checked Then
                    If (NTSCInt(edSc1Da.Text) >= NTSCInt(edArtDa.Text) And NTSCInt(edSc1Da.Text) <= NTSCInt(edArtA.Text)) Or (NTSCInt(edSc1A.Text) >= NTSCInt(edArtDa.Text) And NTSCInt(edSc1A.Text) <= NTSCInt(edArtA)) Or (NTSCInt(edArtDa.Text) >= NTSCInt(edSc1Da) And NTSCInt(edArtDa.Text) <= NTSCInt(edSc1A)) Or (NTSCInt(edArtA.Text) >= NTSCInt(edSc1Da) And NTSCInt(edArtA.Text) <= NTSCInt(edSc1A)) Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 128775256748766000, "La posizione del campo sconto 1 non deve essere inclusa nella posizione del campo articolo e viceversa."))
                        Exit Sub
                    End If
                End If

                If ckSconto2.Checked Then
                    If (NTSCInt(edSc2Da.Text) >= NTSCInt(edArtDa.Text) And NTSCInt(edSc2Da.Text) <= NTSCInt(edArtA.Text)) Or (NTSCInt(edSc2A.Text) >= NTSCInt(edArtDa.Text) And NTSCInt(edSc2A.Text) <= NTSCInt(edArtA)) Or (NTSCInt(edArtDa.Text) >= NTSCInt(edSc2Da) And NTSCInt(edArtDa.Text) <= NTSCInt(edSc2A)) Or (NTSCInt(edArtA.Text) >= NTSCInt(edSc2Da) And NTSCInt(edArtA.Text) <= NTSCInt(edSc2A)) Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 128775256730514000, "La posizione del campo sconto 2 non deve essere inclusa nella posizione del campo articolo e viceversa."))
                        Exit Sub
                    End If
                End If

                ' The delivery-date range is the last field compared with the article range. After
                ' this, the optional fields are compared with each other.
                If ckDatcons.Checked Then
                    If (((NTSCInt(edDatconsDa.Text) >= NTSCInt(edArtDa.Text)) And (NTSCInt(edDatconsDa.Text) <= NTSCInt(edArtA.Text))) Or ((NTSCInt(edDatconsA.Text) >= NTSCInt(edArtDa.Text)) And (NTSCInt(edDatconsA.Text) <= NTSCInt(edArtA))) Or ((NTSCInt(edArtDa.Text) >= NTSCInt(edDatconsDa)) And (NTSCInt(edArtDa.Text) <= NTSCInt(edDatconsA))) Or ((NTSCInt(edArtA.Text) >= NTSCInt(edDatconsDa)) And (NTSCInt(edArtA.Text) <= NTSCInt(edDatconsA)))) Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 129037943243274352, "La posizione del campo data consegna non deve essere inclusa nella posizione del campo articolo e viceversa."))
                        Exit Sub
                    End If
                End If

                ' Overlap tests between two optional fields run only when both checkboxes are
                ' ticked. The pairs checked here are the same ones compared for equal positions in
                ' separated mode.
                If ckDescrizione.Checked And ckDesint.Checked Then
                    If (((NTSCInt(edDesintDa.Text) >= NTSCInt(edDescrDa.Text)) And (NTSCInt(edDesintDa.Text) <= NTSCInt(edDescrA.Text))) Or ((NTSCInt(edDesintA.Text) >= NTSCInt(edDescrDa.Text)) And (NTSCInt(edDesintA.Text) <= NTSCInt(edDescrA.Text))) Or ((NTSCInt(edDescrDa.Text) >= NTSCInt(edDesintDa.Text)) And (NTSCInt(edDescrDa.Text) <= NTSCInt(edDesintA.Text))) Or ((NTSCInt(edDescrA.Text) >= NTSCInt(edDesintDa.Text)) And (NTSCInt(edDescrA.Text) <= NTSCInt(edDesintA.Text)))) Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 129037943977336852, "La posizione del campo descrizione non deve essere inclusa nella posizione del campo descrizione interna e viceversa."))
                        Exit Sub
                    End If
                End If

                ' Description against quantity: description 14-40 and quantity 41-48 pass, and
                ' quantity 40-48 fails because column 40 belongs to both.
                If ckDescrizione.Checked And ckQuant.Checked Then
                    If (((NTSCInt(edQuantDa.Text) >= NTSCInt(edDescrDa.Text)) And (NTSCInt(edQuantDa.Text) <= NTSCInt(edDescrA.Text))) Or ((NTSCInt(edQuantA.Text) >= NTSCInt(edDescrDa.Text)) And (NTSCInt(edQuantA.Text) <= NTSCInt(edDescrA.Text))) Or ((NTSCInt(edDescrDa.Text) >= NTSCInt(edQuantDa.Text)) And (NTSCInt(edDescrDa.Text) <= NTSCInt(edQuantA.Text))) Or ((NTSCInt(edDescrA.Text) >= NTSCInt(edQuantDa.Text)) And (NTSCInt(edDescrA.Text) <= NTSCInt(edQuantA.Text)))) Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 128571248820156250, "La posizione del campo descrizione non deve essere inclusa nella posizione del campo quantità e viceversa."))
                        Exit Sub
                    End If
                End If

                ' Description against price uses the same endpoint test, followed by description
                ' against sconto 1, sconto 2 and data consegna.
                If ckDescrizione.Checked And ckPrezzo.Checked Then
                    If (((NTSCInt(edPreDa.Text) >= NTSCInt(edDescrDa.Text)) And (NTSCInt(edPreDa.Text) <= NTSCInt(edDescrA.Text))) Or ((NTSCInt(edPreA.Text) >= NTSCInt(edDescrDa.Text)) And (NTSCInt(edPreA.Text) <= NTSCInt(edDescrA.Text))) Or ((NTSCInt(edDescrDa.Text) >= NTSCInt(edPreDa.Text)) And (NTSCInt(edDescrDa.Text) <= NTSCInt(edPreA.Text))) Or ((NTSCInt(edDescrA.Text) >= NTSCInt(edPreDa.Text)) And (NTSCInt(edDescrA.Text) <= NTSCInt(edPreA.Text)))) Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 128571249002031250, "La posizione del campo descrizione non deve essere inclusa nella posizione del campo prezzo e viceversa."))
                        Exit Sub
                    End If
                End If

                If ckDescrizione.Checked And ckSconto1.Checked Then
                    If (NTSCInt(edSc1Da.Text) >= NTSCInt(edDescrDa) And NTSCInt(edSc1Da.Text) <= NTSCInt(edDescrA)) Or (NTSCInt(edSc1A.Text) >= NTSCInt(edDescrDa) And NTSCInt(edSc1A.Text) <= NTSCInt(edDescrA)) Or (NTSCInt(edDescrDa.Text) >= NTSCInt(edSc1Da) And NTSCInt(edDescrDa.Text) <= NTSCInt(edSc1A)) Or (NTSCInt(edDescrA.Text) >= NTSCInt(edSc1Da) And NTSCInt(edDescrA.Text) <= NTSCInt(edSc1A)) Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 128775260075292000, "La posizione del campo descrizione non deve essere inclusa nella posizione del campo sconto 1 e viceversa."))
                        Exit Sub
                    End If
                End If

                If ckDescrizione.Checked And ckSconto2.Checked Then
                    If (NTSCInt(edSc2Da.Text) >= NTSCInt(edDescrDa) And NTSCInt(edSc2Da.Text) <= NTSCInt(edDescrA)) Or (NTSCInt(edSc2A.Text) >= NTSCInt(edDescrDa) And NTSCInt(edSc2A.Text) <= NTSCInt(edDescrA)) Or (NTSCInt(edDescrDa.Text) >= NTSCInt(edSc2Da) And NTSCInt(edDescrDa.Text) <= NTSCInt(edSc2A)) Or (NTSCInt(edDescrA.Text) >= NTSCInt(edSc2Da) And NTSCInt(edDescrA.Text) <= NTSCInt(edSc2A)) Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 128775260085900000, "La posizione del campo descrizione non deve essere inclusa nella posizione del campo sconto 2 e viceversa."))
                        Exit Sub
                    End If
                End If

                ' Description against delivery date ends the description pairs. Internal
                ' description against the remaining fields follows.
                If ckDescrizione.Checked And ckDatcons.Checked Then
                    If (((NTSCInt(edDatconsDa.Text) >= NTSCInt(edDescrDa)) And (NTSCInt(edDatconsDa.Text) <= NTSCInt(edDescrA))) Or ((NTSCInt(edDatconsA.Text) >= NTSCInt(edDescrDa)) And (NTSCInt(edDatconsA.Text) <= NTSCInt(edDescrA))) Or ((NTSCInt(edDescrDa.Text) >= NTSCInt(edDatconsDa)) And (NTSCInt(edDescrDa.Text) <= NTSCInt(edDatconsA))) Or ((NTSCInt(edDescrA.Text) >= NTSCInt(edDatconsDa)) And (NTSCInt(edDescrA.Text) <= NTSCInt(edDatconsA)))) Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 129037945407336852, "La posizione del campo descrizione non deve essere inclusa nella posizione del campo data consegna e viceversa."))
                        Exit Sub
                    End If
                End If

                ' Internal description is checked against quantità, prezzo, sconto 1, sconto 2 and
                ' data consegna, each only when both fields are enabled.
                If ckDesint.Checked And ckQuant.Checked Then
                    If (((NTSCInt(edQuantDa.Text) >= NTSCInt(edDesintDa.Text)) And (NTSCInt(edQuantDa.Text) <= NTSCInt(edDesintA.Text))) Or ((NTSCInt(edQuantA.Text) >= NTSCInt(edDesintDa.Text)) And (NTSCInt(edQuantA.Text) <= NTSCInt(edDesintA.Text))) Or ((NTSCInt(edDesintDa.Text) >= NTSCInt(edQuantDa.Text)) And (NTSCInt(edDesintDa.Text) <= NTSCInt(edQuantA.Text))) Or ((NTSCInt(edDesintA.Text) >= NTSCInt(edQuantDa.Text)) And (NTSCInt(edDesintA.Text) <= NTSCInt(edQuantA.Text)))) Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 129037946799524352, "La posizione del campo descrizione interna non deve essere inclusa nella posizione del campo quantità e viceversa."))
                        Exit Sub
                    End If
                End If

                If ckDesint.Checked And ckPrezzo.Checked Then
                    If (((NTSCInt(edPreDa.Text) >= NTSCInt(edDesintDa.Text)) And (NTSCInt(edPreDa.Text) <= NTSCInt(edDesintA.Text))) Or ((NTSCInt(edPreA.Text) >= NTSCInt(edDesintDa.Text)) And (NTSCInt(edPreA.Text) <= NTSCInt(edDesintA.Text))) Or ((NTSCInt(edDesintDa.Text) >= NTSCInt(edPreDa.Text)) And (NTSCInt(edDesintDa.Text) <= NTSCInt(edPreA.Text))) Or ((NTSCInt(edDesintA.Text) >= NTSCInt(edPreDa.Text)) And (NTSCInt(edDesintA.Text) <= NTSCInt(edPreA.Text)))) Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 129037947459993102, "La posizione del campo descrizione interna non deve essere inclusa nella posizione del campo prezzo e viceversa."))
                        Exit Sub
                    End If
                End If

                If ckDesint.Checked And ckSconto1.Checked Then
                    If (NTSCInt(edSc1Da.Text) >= NTSCInt(edDesintDa) And NTSCInt(edSc1Da.Text) <= NTSCInt(edDesintA)) Or (NTSCInt(edSc1A.Text) >= NTSCInt(edDesintDa) And NTSCInt(edSc1A.Text) <= NTSCInt(edDesintA)) Or (NTSCInt(edDesintDa.Text) >= NTSCInt(edSc1Da) And NTSCInt(edDesintDa.Text) <= NTSCInt(edSc1A)) Or (NTSCInt(edDesintA.Text) >= NTSCInt(edSc1Da) And NTSCInt(edDesintA.Text) <= NTSCInt(edSc1A)) Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 129037948317961852, "La posizione del campo descrizione interna non deve essere inclusa nella posizione del campo sconto 1 e viceversa."))
                        Exit Sub
                    End If
                End If

                If ckDesint.Checked And ckSconto2.Checked Then
                    If (NTSCInt(edSc2Da.Text) >= NTSCInt(edDesintDa) And NTSCInt(edSc2Da.Text) <= NTSCInt(edDesintA)) Or (NTSCInt(edSc2A.Text) >= NTSCInt(edDesintDa) And NTSCInt(edSc2A.Text) <= NTSCInt(edDesintA)) Or (NTSCInt(edDesintDa.Text) >= NTSCInt(edSc2Da) And NTSCInt(edDesintDa.Text) <= NTSCInt(edSc2A)) Or (NTSCInt(edDesintA.Text) >= NTSCInt(edSc2Da) And NTSCInt(edDesintA.Text) <= NTSCInt(edSc2A)) Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 129038023223806992, "La posizione del campo descrizione interna non deve essere inclusa nella posizione del campo sconto 2 e viceversa."))
                        Exit Sub
                    End If
                End If

                ' Internal description against data consegna ends the internal-description pairs.
                If ckDesint.Checked And ckDatcons.Checked Then
                    If (((NTSCInt(edDatconsDa.Text) >= NTSCInt(edDesintDa)) And (NTSCInt(edDatconsDa.Text) <= NTSCInt(edDesintA))) Or ((NTSCInt(edDatconsA.Text) >= NTSCInt(edDesintDa)) And (NTSCInt(edDatconsA.Text) <= NTSCInt(edDesintA))) Or ((NTSCInt(edDesintDa.Text) >= NTSCInt(edDatconsDa)) And (NTSCInt(edDesintDa.Text) <= NTSCInt(edDatconsA))) Or ((NTSCInt(edDesintA.Text) >= NTSCInt(edDatconsDa)) And (NTSCInt(edDesintA.Text) <= NTSCInt(edDatconsA)))) Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 129038027839883104, "La posizione del campo descrizione interna non deve essere inclusa nella posizione del campo data consegna e viceversa."))
                        Exit Sub
                    End If
                End If

                ' Quantity against price. Quantity 41-48 and price 49-58 pass because they are
                ' adjacent without sharing a column.
                If ckPrezzo.Checked And ckQuant.Checked Then
                    If (((NTSCInt(edQuantDa.Text) >= NTSCInt(edPreDa.Text)) And (NTSCInt(edQuantDa.Text) <= NTSCInt(edPreA.Text))) Or ((NTSCInt(edQuantA.Text) >= NTSCInt(edPreDa.Text)) And (NTSCInt(edQuantA.Text) <= NTSCInt(edPreA.Text))) Or ((NTSCInt(edPreDa.Text) >= NTSCInt(edQuantDa.Text)) And (NTSCInt(edPreDa.Text) <= NTSCInt(edQuantA.Text))) Or ((NTSCInt(edPreA.Text) >= NTSCInt(edQuantDa.Text)) And (NTSCInt(edPreA.Text) <= NTSCInt(edQuantA.Text)))) Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 128571249138750000, "La posizione del campo quantità non deve essere inclusa nella posizione del campo prezzo e viceversa."))
                        Exit Sub
                    End If
                End If

                ' Quantity against each discount and against data consegna. After that, prezzo
                ' against the discounts and data consegna.
                If ckSconto1.Checked And ckQuant.Checked Then
                    If (NTSCInt(edQuantDa.Text) >= NTSCInt(edSc1Da) And NTSCInt(edQuantDa.Text) <= NTSCInt(edSc1A)) Or (NTSCInt(edQuantA.Text) >= NTSCInt(edSc1Da) And NTSCInt(edQuantA.Text) <= NTSCInt(edSc1A)) Or (NTSCInt(edSc1Da.Text) >= NTSCInt(edQuantDa) And NTSCInt(edSc1Da.Text) <= NTSCInt(edQuantA)) Or (NTSCInt(edSc1A.Text) >= NTSCInt(edQuantDa) And NTSCInt(edSc1A.Text) <= NTSCInt(edQuantA)) Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 128775260138628000, "La posizione del campo quantità non deve essere inclusa nella posizione del campo sconto 1 e viceversa."))
                        Exit Sub
                    End If
                End If

                If ckSconto2.Checked And ckQuant.Checked Then
                    If (NTSCInt(edQuantDa.Text) >= NTSCInt(edSc2Da) And NTSCInt(edQuantDa.Text) <= NTSCInt(edSc2A)) Or (NTSCInt(edQuantA.Text) >= NTSCInt(edSc2Da) And NTSCInt(edQuantA.Text) <= NTSCInt(edSc2A)) Or (NTSCInt(edSc2Da.Text) >= NTSCInt(edQuantDa) And NTSCInt(edSc2Da.Text) <= NTSCInt(edQuantA)) Or (NTSCInt(edSc2A.Text) >= NTSCInt(edQuantDa) And NTSCInt(edSc2A.Text) <= NTSCInt(edQuantA)) Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 128775260149392000, "La posizione del campo quantità non deve essere inclusa nella posizione del campo sconto 2 e viceversa."))
                        Exit Sub
                    End If
                End If

                If ckDatcons.Checked And ckQuant.Checked Then
                    If (((NTSCInt(edQuantDa.Text) >= NTSCInt(edDatconsDa)) And (NTSCInt(edQuantDa.Text) <= NTSCInt(edDatconsA))) Or ((NTSCInt(edQuantA.Text) >= NTSCInt(edDatconsDa)) And (NTSCInt(edQuantA.Text) <= NTSCInt(edDatconsA))) Or ((NTSCInt(edDatconsDa.Text) >= NTSCInt(edQuantDa)) And (NTSCInt(edDatconsDa.Text) <= NTSCInt(edQuantA))) Or ((NTSCInt(edDatconsA.Text) >= NTSCInt(edQuantDa)) And (NTSCInt(edDatconsA.Text) <= NTSCInt(edQuantA)))) Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 129038029320052039, "La posizione del campo quantità non deve essere inclusa nella posizione del campo data consegna e viceversa."))
                        Exit Sub
                    End If
                End If

                ' Price against sconto 1, then sconto 2 and data consegna, are the last overlap
                ' pairs. Once these pass, the fixed layout is accepted.
                If ckPrezzo.Checked And ckSconto1.Checked Then
                    If (NTSCInt(edSc1Da.Text) >= NTSCInt(edPreDa) And NTSCInt(edSc1Da.Text) <= NTSCInt(edPreA)) Or (NTSCInt(edSc1A.Text) >= NTSCInt(edPreDa) And NTSCInt(edSc1A.Text) <= NTSCInt(edPreA)) Or (NTSCInt(edPreDa.Text) >= NTSCInt(edSc1Da) And NTSCInt(edPreDa.Text) <= NTSCInt(edSc1A)) Or (NTSCInt(edPreA.Text) >= NTSCInt(edSc1Da) And NTSCInt(edPreA.Text) <= NTSCInt(edSc1A)) Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 128775260192292000, "La posizione del campo sconto 1 non deve essere inclusa nella posizione del campo prezzo e viceversa."))
                        Exit Sub
                    End If
                End If

                If ckPrezzo.Checked And ckSconto2.Checked Then
                    If (NTSCInt(edSc2Da.Text) >= NTSCInt(edPreDa) And NTSCInt(edSc2Da.Text) <= NTSCInt(edPreA)) Or (NTSCInt(edSc2A.Text) >= NTSCInt(edPreDa) And NTSCInt(edSc2A.Text) <= NTSCInt(edPreA)) Or (NTSCInt(edPreDa.Text) >= NTSCInt(edSc2Da) And NTSCInt(edPreDa.Text) <= NTSCInt(edSc2A)) Or (NTSCInt(edPreA.Text) >= NTSCInt(edSc2Da) And NTSCInt(edPreA.Text) <= NTSCInt(edSc2A)) Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 128775260201184000, "La posizione del campo sconto 2 non deve essere inclusa nella posizione del campo prezzo e viceversa."))
                        Exit Sub
                    End If
                End If

                ' Price against delivery date is the final fixed-mode check before the layout-row
                ' checks.
                If ckPrezzo.Checked And ckDatcons.Checked Then
                    If (((NTSCInt(edDatconsDa.Text) >= NTSCInt(edPreDa)) And (NTSCInt(edDatconsDa.Text) <= NTSCInt(edPreA))) Or ((NTSCInt(edDatconsA.Text) >= NTSCInt(edPreDa)) And (NTSCInt(edDatconsA.Text) <= NTSCInt(edPreA))) Or ((NTSCInt(edPreDa.Text) >= NTSCInt(edDatconsDa)) And (NTSCInt(edPreDa.Text) <= NTSCInt(edDatconsA))) Or ((NTSCInt(edPreA.Text) >= NTSCInt(edDatconsDa)) And (NTSCInt(edPreA.Text) <= NTSCInt(edDatconsA)))) Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 129038030402922184, "La posizione del campo data consegna non deve essere inclusa nella posizione del campo prezzo e viceversa."))
                        Exit Sub
                    End If
                End If
            End If

            ' The import layout rows are checked whenever an import file name is filled, whichever
            ' tab is selected. Select with an empty filter and sort on xx_posi returns every row
            ' in position order. The packing loop further down relies on that same order.
            nImp = 0
            If edNomeFileI.Text.Trim <> "" Then
                drwI = oCleDocu.dttImport.Select("", "xx_posi")
                For i = 0 To drwI.Length - 1
                    ' Sorted positions must run 1, 2, 3 … with no gaps and no repeats. Positions
                    ' 1, 2, 4 fail at the third row, which expects 3. Positions 1, 1, 2 fail at
                    ' the second row, which expects 2.
                    If NTSCInt(drwI(i).Item("xx_posi")) <> i + 1 Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 129249492603606646, "Le righe di importazione non sono in progressione" & vbCrLf & "o contengono dei buchi nella numerazione della posizione."))
                        Exit Sub
                    End If
                    ' Counts the rows whose xx_nomei is one of the four reference codes 'art',
                    ' 'acf', 'bar' or 'all'. Rows with any other name do not change the count.
                    Select Case NTSCStr(drwI(i).Item("xx_nomei"))
                        Case "art"
                            nImp += 1
                        Case "acf"
                            nImp += 1
                        Case "bar"
                            nImp += 1
                        Case "all"
                            nImp += 1
                    End Select
                Next i
                ' Exactly one reference row is required. An empty row table leaves nImp at 0 and
                ' is rejected here. Rows 'art' and 'bar' together give 2 and are rejected by the
                ' ElseIf.
                If nImp = 0 Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 129249492626420606, "Non sono stati messi riferimenti all'articolo in importazione." & vbCrLf & "Specificare una voce tra 'Articolo', 'Barcode' o 'Art. C/F'"))
                    Exit Sub
                ElseIf nImp > 1 Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 129249492644077986, "Presenti più riferimenti all'articolo in importazione. Specificare solo una voce tra 'Articolo', 'Barcode' o 'Art. C/F'"))
                    Exit Sub
                End If
            End If

            ' The export rows get the same position check, using oCleDocu.dttExport sorted on
            ' xx_pose. Only 'art' counts as a reference here, and several 'art' rows are allowed;
            ' only a count of zero is rejected.
            If edNomeFileE.Text.Trim <> "" Then
                drwE = oCleDocu.dttExport.Select("", "xx_pose")
                nExp = 0
                For i = 0 To drwE.Length - 1
                    ' A gap or repeat in the export positions stops saving just as on the import
                    ' side. For example, positions 2, 3 with no 1 fail at the first row.
                    If NTSCInt(drwE(i).Item("xx_pose")) <> i + 1 Then
                        oApp.MsgBoxErr(oApp.Tr(Me, 129248848155938667, "Le righe di esportazione non sono in progressione" & vbCrLf & "o contengono dei buchi nella numerazione della posizione."))
                        Exit Sub
                    End If
                    Select Case NTSCStr(drwE(i).Item("xx_nomee"))
                        Case "art"
                            nExp += 1
                    End Select
                Next i
                ' An empty export table ends here with nExp at 0, so a named export file always
                ' has at least one 'art' row.
                If nExp = 0 Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 129248846566971403, "Non sono stati messi riferimenti all'articolo in esportazione." & vbCrLf & "Specificare su una riga 'Articolo'"))
                    Exit Sub
                End If
            End If

            ' The wait cursor is set only after every check has passed. The Finally block restores
            ' the default cursor on every way out, including exceptions during saving.
            Me.Cursor = Cursors.WaitCursor

            ' Boolean options are stored as the strings '-1' and '0'. Every write in this method
            ' passes owner and key from oCleDocu, '.', the setting name and the value, followed by
            ' the same fixed trailing arguments.
            oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermExecute", IIf(ckExecute.Checked, "-1", "0").ToString, " ", "...", "...", "...")
            ' Command and silent flag are written only while execution is ticked. With it
            ' unticked, the values stored earlier under those two names stay as they were.
            If ckExecute.Checked Then
                oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermCommand", lbCommand.Text, " ", "...", "...", "...")
                oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermSilent", IIf(ckSilent.Checked, "-1", "0").ToString, " ", "...", "...", "...")
            End If
            ' The file name is saved as typed, not trimmed. Validation only ensured it is not all
            ' blanks.
            oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermFileName", edNomeFile.Text, " ", "...", "...", "...")
            oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermDeleteAfter", IIf(ckDelFile.Checked, "-1", "0").ToString, " ", "...", "...", "...")
            oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermIgnoreFirstRow", IIf(ckIgnore1rk.Checked, "-1", "0").ToString, " ", "...", "...", "...")
            oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermShowLogErr", IIf(ckShowLog.Checked, "-1", "0").ToString, " ", "...", "...", "...")
            ' The main file type is stored as 'F' when opFixed is ticked and 'S' otherwise. The
            ' packed import and export strings use the same letters but take them from their own
            ' separated-file options.
            oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermFileType", IIf(opFixed.Checked, "F", "S").ToString, " ", "...", "...", "...")
            ' The field separator is saved only for separated files. Switching to fixed leaves the
            ' previously stored separator untouched.
            If opDelim.Checked Then
                oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermFieldSep", edSepField.Text, " ", "...", "...", "...")
            End If
            ' The decimal separator reaching this point is always exactly ',' or '.', thanks to
            ' the earlier check.
            oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermDecimalSep", edDecSep.Text, " ", "...", "...", "...")

            ' Maps the cbCampi value to the stored code. 'B' is saved as 'C', 'C' as 'B', and any
            ' other value, including 'A', as 'A'. If SelectedValue is Nothing, ToString raises an
            ' exception. That exception goes to the Catch block after the settings above have
            ' already been written.
            strTipoArt = "A"
            Select Case cbCampi.SelectedValue.ToString
                Case "B"
                    strTipoArt = "C"
                Case "C"
                    strTipoArt = "B"
            End Select
            oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermTipoArt", strTipoArt, " ", "...", "...", "...")
            ' When the combo value is 'A', a second write to the same setting name follows.
            ' TermTipoArt therefore ends as 'X', replacing the 'A' written just before.
            If cbCampi.SelectedValue = "A" Then '"Tipo Codice""Barcode Conf. (3)
                oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermTipoArt", "X", " ", "...", "...", "...")
            End If

            ' Enable flags for the seven optional fields. The article field has no flag because it
            ' is part of every layout.
            oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermPrezzi", IIf(ckPrezzo.Checked, "-1", "0").ToString, " ", "...", "...", "...")
            oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermQuant", IIf(ckQuant.Checked, "-1", "0").ToString, " ", "...", "...", "...")
            oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermDescr", IIf(ckDescrizione.Checked, "-1", "0").ToString, " ", "...", "...", "...")
            oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermDesint", IIf(ckDesint.Checked, "-1", "0").ToString, " ", "...", "...", "...")
            oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermScont1", IIf(ckSconto1.Checked, "-1", "0").ToString, " ", "...", "...", "...")
            oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermScont2", IIf(ckSconto2.Checked, "-1", "0").ToString, " ", "...", "...", "...")
            oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermDatcons", IIf(ckDatcons.Checked, "-1", "0").ToString, " ", "...", "...", "...")


            ' Only the active mode's coordinates carry real values. Separated mode saves each
            ' field's position and writes 0 for every start/stop setting. Fixed mode writes 0 for
            ' the positions and saves the start/stop pairs. Positions and ranges are written for
            ' disabled fields too, whatever their boxes hold.
            If Not opFixed.Checked Then
                ' posizioni variabili
                oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermCodartPos", edPosArt.Text, " ", "...", "...", "...")
                oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermDescrPos", edPosDescr.Text, " ", "...", "...", "...") '20150924
                oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermDesintPos", edPosDesint.Text, " ", "...", "...", "...")
                oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermQuantPos", edPosQua.Text, " ", "...", "...", "...")
                oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermPrezziPos", edPosPre.Text, " ", "...", "...", "...")
                oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermScont1Pos", edPosSc1.Text, " ", "...", "...", "...")
                oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermScont2Pos", edPosSc2.Text, " ", "...", "...", "...")
                oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermDatconsPos", edPosDatcons.Text, " ", "...", "...", "...")

                ' posizioni zuappate
                oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermCodartStart", "0", " ", "...", "...", "...")
                ' The zeroed start/stop names include sconto 3 to 6. The fixed branch below writes
                ' only the sconto 1 and 2 ranges, so in fixed mode the 3-6 ranges keep their
                ' stored values.
                oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermCodartStop", "0", " ", "...", "...", "...")
                oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermDescrStart", "0", " ", "...", "...", "...")
                oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermDescrStop", "0", " ", "...", "...", "...")
                oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermDesintStart", "0", " ", "...", "...", "...")
                oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermDesintStop", "0", " ", "...", "...", "...")
                oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermQuantStart", "0", " ", "...", "...", "...")
                oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermQuantStop", "0", " ", "...", "...", "...")
                oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermPrezziStart", "0", " ", "...", "...", "...")
                oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermPrezziStop", "0", " ", "...", "...", "...")
                oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermScont1Start", "0", " ", "...", "...", "...")
                oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermScont2Start", "0", " ", "...", "...", "...")
                oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermScont3Start", "0", " ", "...", "...", "...")
                oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermScont4Start", "0", " ", "...", "...", "...")
                oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermScont5Start", "0", " ", "...", "...", "...")
                oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermScont6Start", "0", " ", "...", "...", "...")
                oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermScont1Stop", "0", " ", "...", "...", "...")
                oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermScont2Stop", "0", " ", "...", "...", "...")
                oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermScont3Stop", "0", " ", "...", "...", "...")
                oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermScont4Stop", "0", " ", "...", "...", "...")
                oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermScont5Stop", "0", " ", "...", "...", "...")
                oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermScont6Stop", "0", " ", "...", "...", "...")
                oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermDatconsStart", "0", " ", "...", "...", "...")
                oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermDatconsStop", "0", " ", "...", "...", "...")
            Else
                ' posizioni variabili
                oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermCodartPos", "0", " ", "...", "...", "...")
                ' Fixed mode also writes 0 for the sconto 3 to 6 positions. The separated branch
                ' above does not write those names.
                oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermDescrPos", "0", " ", "...", "...", "...")
                oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermDesintPos", "0", " ", "...", "...", "...")
                oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermQuantPos", "0", " ", "...", "...", "...")
                oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermPrezziPos", "0", " ", "...", "...", "...")
                oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermScont1Pos", "0", " ", "...", "...", "...")
                oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermScont2Pos", "0", " ", "...", "...", "...")
                oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermScont3Pos", "0", " ", "...", "...", "...")
                oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermScont4Pos", "0", " ", "...", "...", "...")
                oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermScont5Pos", "0", " ", "...", "...", "...")
                oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermScont6Pos", "0", " ", "...", "...", "...")
                oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermDatconsPos", "0", " ", "...", "...", "...")

                ' posizioni zuappate
                oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermCodartStart", edArtDa.Text, " ", "...", "...", "...")
                ' Ranges are saved as the typed text, not as the NTSCInt values used during
                ' validation. A box holding ' 5' is stored with its blank.
                oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermCodartStop", edArtA.Text, " ", "...", "...", "...")
                oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermDescrStart", edDescrDa.Text, " ", "...", "...", "...")
                oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermDescrStop", edDescrA.Text, " ", "...", "...", "...")
                oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermDesintStart", edDesintDa.Text, " ", "...", "...", "...")
                oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermDesintStop", edDesintA.Text, " ", "...", "...", "...")
                oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermQuantStart", edQuantDa.Text, " ", "...", "...", "...")
                oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermQuantStop", edQuantA.Text, " ", "...", "...", "...")
                oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermPrezziStart", edPreDa.Text, " ", "...", "...", "...")
                oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermPrezziStop", edPreA.Text, " ", "...", "...", "...")
                oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermScont1Start", edSc1Da.Text, " ", "...", "...", "...")
                oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermScont2Start", edSc2Da.Text, " ", "...", "...", "...")
                oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermScont1Stop", edSc1A.Text, " ", "...", "...", "...")
                oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermScont2Stop", edSc2A.Text, " ", "...", "...", "...")
                oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermDatconsStart", edDatconsDa.Text, " ", "...", "...", "...")
                oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermDatconsStop", edDatconsA.Text, " ", "...", "...", "...")
            End If

            ' Each divisor is saved from its edit box only while its field is enabled; otherwise
            ' '1' is stored. For example, with quantity unticked TermDivQuant becomes '1' whatever
            ' edDivQuant holds. The same pattern follows for prezzo and the two discounts.
            If ckQuant.Checked Then
                oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermDivQuant", edDivQuant.Text, " ", "...", "...", "...")
            Else
                oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermDivQuant", "1", " ", "...", "...", "...")
            End If
            If ckPrezzo.Checked Then
                oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermDivPrezzi", edDivPrezzo.Text, " ", "...", "...", "...")
            Else
                oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermDivPrezzi", "1", " ", "...", "...", "...")
            End If
            '20160310 Barcode Config 
            oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermBarcodeConfez", IIf(ckBarcodeConfez.Checked, "-1", "0").ToString, " ", "...", "...", "...")

            ' Sconto 1 and sconto 2 have their own divisors. No divisor is written here for any
            ' other discount.
            If ckSconto1.Checked Then
                oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermDivScont1", edDivSc1.Text, " ", "...", "...", "...")
            Else
                oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermDivScont1", "1", " ", "...", "...", "...")
            End If
            If ckSconto2.Checked Then
                oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermDivScont2", edDivSc2.Text, " ", "...", "...", "...")
            Else
                oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermDivScont2", "1", " ", "...", "...", "...")
            End If


            ' The import layout is packed only when an import file name exists; otherwise Import01
            ' is set to an empty string. drwI was filled under this same condition above, so it
            ' holds the sorted rows inside this branch.
            If edNomeFileI.Text.Trim <> "" Then

                ' The header is a series of '|'-separated values in a fixed order: ckExecuteI,
                ' command, ckSilentI, file name, ckDelFileI, ckIgnore1rkI, ckPrezziI, ckScontiI,
                ' ckProvvI, ckShowLogI, 'S' or 'F', field separator, decimal separator, the
                ' constants 0|1|1|0|1|1, then ckTipoRigaI. It ends with '|' and the row list
                ' follows directly. No value is labelled, so each one is identified only by its
                ' place in the string.
                strFileSettings = IIf(ckExecuteI.Checked, "-1", "0").ToString & "|" _
                                     & lbCommandI.Text & "|" _
                                     & IIf(ckSilentI.Checked, "-1", "0").ToString & "|" _
                                     & edNomeFileI.Text & "|" _
                                     & IIf(ckDelFileI.Checked, "-1", "0").ToString & "|" _
                                     & IIf(ckIgnore1rkI.Checked, "-1", "0").ToString & "|" _
                                     & IIf(ckPrezziI.Checked, "-1", "0").ToString & "|" _
                                     & IIf(ckScontiI.Checked, "-1", "0").ToString & "|" _
                                     & IIf(ckProvvI.Checked, "-1", "0").ToString & "|" _
                                     & IIf(ckShowLogI.Checked, "-1", "0").ToString & "|" _
                                     & IIf(opDelimI.Checked, "S", "F").ToString & "|" _
                                     & edSepFieldI.Text & "|" & edDecSepI.Text & "|0|1|1|0|1|1|" _
                                     & IIf(ckTipoRigaI.Checked, "-1", "0").ToString & "|"

                ' Rows are appended in xx_posi order. A '$' goes before every row except the
                ' first. Each row is written as name-position-length-divisor. A single row 'art'
                ' at position 1 with length 13 and divisor 0 adds 'art-1-13-0'. A second row would
                ' follow as '$' plus its own four parts.
                For i = 0 To drwI.Length - 1
                    If i <> 0 Then strFileSettings &= "$"
                    With drwI(i)
                        ' Position, length and divisor go through NTSCInt before being joined, so
                        ' the string carries them as integers. The name goes through NTSCStr.
                        strFileSettings &= NTSCStr(.Item("xx_nomei")) & "-" & NTSCInt(.Item("xx_posi")) & "-" & NTSCInt(.Item("xx_luni")) & "-" & NTSCInt(.Item("xx_divi"))
                    End With
                Next i
            Else
                strFileSettings = ""
            End If
            ' Import01 is always written: either the packed layout or an empty string when no
            ' import file is named.
            oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "Import01", strFileSettings, " ", "...", "...", "...")

            ' The export string follows the same scheme with its own header. Its order is
            ' ckExecuteE, command, ckSilentE, file name, ckGenTracciatoE, ckShowLogE, 'S' or 'F',
            ' field separator, the same six constants, ckTipoRigaE and ckRimuoviVbcrlf. It has no
            ' decimal separator and no delete or ignore-first-row flags. Its value positions
            ' therefore differ from the import header's.
            If edNomeFileE.Text.Trim <> "" Then

                ' Unlike the import header, the separator part here does not include a decimal
                ' separator. The constants 0|1|1|0|1|1 come right after the field separator.
                strFileSettings = IIf(ckExecuteE.Checked, "-1", "0").ToString & "|" _
                                     & lbCommandE.Text & "|" _
                                     & IIf(ckSilentE.Checked, "-1", "0").ToString & "|" _
                                     & edNomeFileE.Text & "|" _
                                     & IIf(ckGenTracciatoE.Checked, "-1", "0").ToString & "|" _
                                     & IIf(ckShowLogE.Checked, "-1", "0").ToString & "|" _
                                     & IIf(opDelimE.Checked, "S", "F").ToString & "|" _
                                     & edSepFieldE.Text & "|" _
                                     & "0|1|1|0|1|1|" _
                                     & IIf(ckTipoRigaE.Checked, "-1", "0").ToString & "|" _
                                     & IIf(ckRimuoviVbcrlf.Checked, "-1", "0").ToString & "|"
                ' 0011-10  RimuoviVbcrlf
                ' sarebbe meglio mettere 4 parametri (Aggiungi alla sequenza un campo costante per inserire un elemento del tracciato)

                For j = 0 To drwE.Length - 1
                    ' Export rows are joined with '$' like the import rows. They are indexed by j
                    ' and taken from drwE, which holds the xx_pose-sorted rows checked above.
                    If j <> 0 Then strFileSettings &= "$"
                    With drwE(j)
                        ' Each export row is written as xx_nomee-xx_pose-xx_lune-xx_dive. For
                        ' example, 'art' at position 1 with length 13 and divisor 0 gives
                        ' 'art-1-13-0'.
                        strFileSettings &= NTSCStr(.Item("xx_nomee")) & "-" & NTSCInt(.Item("xx_pose")) & "-" & NTSCInt(.Item("xx_lune")) & "-" & NTSCInt(.Item("xx_dive"))
                    End With
                Next j
            Else
                ' Without an export file name, Export01 is set to an empty string.
                strFileSettings = ""
            End If

            ' Export01 is the last setting written. Reaching this write means every earlier
            ' setting was saved without an exception.
            oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "Export01", strFileSettings, " ", "...", "...", "...")

            ' The form closes only on this path. A failed check or an exception leaves it open
            ' with the user's input still on screen.
            Me.Close()


        Catch ex As Exception
            ' Any exception from the steps above is passed to GestError, along with the form and
            ' the application's error information and log file. The form is not closed, and
            ' settings already written before the exception remain stored.
            str = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            ' Restores the normal cursor on every exit from the Try block. This includes
            ' validation exits where the wait cursor was never set.
            Me.Cursor = Cursors.Default
        End Try

    End Sub

End Class
#End Region
