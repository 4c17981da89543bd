' Validates the terminal-file, import and export settings on the form and, once every check
' passes, stores them as named business settings under the terminal owner and key held by
' oCleDocu. Validation runs top to bottom and stops at the first failure, which shows a translated
' error and returns False. The field-layout checks follow one of two branches: single column
' numbers for a delimited file, or start/end column ranges for a fixed-width file. The import and
' export row tables are sorted and checked for gap-free numbering, and those same sorted arrays
' are later turned into the Import01 and Export01 strings, so validation must run before
' serialization. An exception is passed to the shared error handler and the method then returns
' False, and the wait cursor is reset on every exit.
Option Strict Off
Option Explicit On
Imports SytaVan.CLN__STD
Partial Public Class FRMMGTERM
    Inherits SytaVan.FRM__CHIL

    ''' <summary>
    ''' Returns True only after the last setting has been written. It returns False on the first
    ''' failed check, when CheckSelection refuses, or after an exception has been reported. Every
    ''' check comes before the first SaveSettingBus call, so a rejected save writes nothing. Each
    ''' setting is a separate call, though, so an exception partway through the writes leaves the
    ''' earlier ones already stored. Because the method is Overridable, a derived form can replace
    ''' the whole validate-and-save sequence.
    ''' </summary>
    Public Overridable Function Salva() As Boolean
        ' Export rows sorted by position. They are filled only when an export file name is
        ' present, and reused when building Export01, so the sort done for validation also fixes
        ' the saved order.
        Dim RowE As DataRow() = Nothing
        ' Import rows sorted by position. They are filled during validation and read again when
        ' Import01 is built, so both steps see the same rows in the same order.
        Dim Row As DataRow() = Nothing
        ' Reused for both serialized strings: first the import configuration, then the export one.
        ' Each time it is rebuilt from scratch or set empty before it is saved.
        Dim strRows As String
        ' Loop index shared by the validation loops and the serialization loops that follow them.
        Dim i As Integer
        ' Counts the rows whose name marks an article reference. It is reset before each of the
        ' import and export passes, so one pass's count never carries into the other.
        Dim iFld As Integer
        ' A Return inside Try still runs Finally, so the cursor reset covers every exit. The Catch
        ' block has no Return, so after an exception the function yields the default Boolean
        ' value, False.
        Try
        ' Terminal-file checks run whatever tab is selected. A command is demanded only when the
        ' execute option is ticked. Because of Trim, a command of only spaces counts as missing.
        If CBool(ckExecute.Checked) = True Then
            If lbCommand.Text.Trim = "" Then
                ' Every rejection in this method follows the same pattern: show one translated
                ' message, then return False. A save attempt therefore reports at most one
                ' problem, and the user fixes errors one at a time in the order they are tested
                ' here.
                oApp.MsgBoxErr(oApp.Tr(Me, 129247970939133080, "File terminale: Comando da eseguire obbligatorio."))
                Return False
            End If
        End If
        ' The terminal file name is required unconditionally. Trim makes a name of only blanks
        ' count as empty.
        If edNomeFile.Text.Trim = "" Then
            oApp.MsgBoxErr(oApp.Tr(Me, 129247970954133080, "File terminale: Nome di file obbligatorio."))
            Return False
        End If
        ' The field separator matters only for the delimited layout. In fixed mode it may be
        ' empty, and it is then not saved either.
        If opDelim.Checked Then
            ' This test has no Trim, so a single space or a tab is accepted as a separator. Only
            ' truly empty text is refused.
            If edSepField.Text = "" Then
                oApp.MsgBoxErr(oApp.Tr(Me, 129247970963195580, "File terminale: Separatore di campo obbligatorio."))
                Return False
            End If
        End If
        ' Trim catches blank input first, so spaces alone give the "required" message rather than
        ' the "must be point or comma" one.
        If edDecSep.Text.Trim = "" Then
            oApp.MsgBoxErr(oApp.Tr(Me, 129247970984289330, "File terminale: Separatore decimale obbligatorio."))
            Return False
        End If
        ' The comparison is exact and untrimmed, so only the one-character strings "," and "."
        ' pass. For example, ", " with a trailing space gets past the Trim test above but fails
        ' here, because it equals neither string.
        If edDecSep.Text <> "," And edDecSep.Text <> "." Then
            oApp.MsgBoxErr(oApp.Tr(Me, 129247970995383080, "File terminale: Il separatore decimale deve essere '.' (punto) o ',' (virgola)."))
            Return False
        End If

        ' Page index 2 holds the import settings, and these field checks run only while that page
        ' is selected. The later row checks and the Import01 save depend instead on whether the
        ' import file name is filled.
        If tcImport.SelectedTabPageIndex = 2 Then
            ' The import file name is demanded only on this page. Elsewhere an empty name simply
            ' means no import configuration is saved.
            If edNomeFileI.Text.Trim = "" Then
                oApp.MsgBoxErr(oApp.Tr(Me, 129597725836875000, "Importazione: Nome di file obbligatorio."))
                Return False
            End If
            ' As on the terminal side, a command is required only when its execute option is
            ' ticked.
            If CBool(ckExecuteI.Checked) Then
                If lbCommandI.Text.Trim = "" Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 129247971011945580, "Importazione: Comando da eseguire obbligatorio."))
                    Return False
                End If
            End If
            ' The import separator is required only for delimited import. As in the terminal
            ' check, it is not trimmed, so a space is a valid separator.
            If opDelimI.Checked Then
                If edSepFieldI.Text = "" Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 129247971035070580, "Importazione: Separatore di campo obbligatorio."))
                    Return False
                End If
            End If
            ' Same two-step decimal separator rule as the terminal file: not blank, then exactly
            ' "," or ".".
            If edDecSepI.Text.Trim = "" Then
                oApp.MsgBoxErr(oApp.Tr(Me, 129247971052414330, "Importazione: Separatore decimale obbligatorio."))
                Return False
            End If
            If edDecSepI.Text <> "," And edDecSepI.Text <> "." Then
                oApp.MsgBoxErr(oApp.Tr(Me, 129247971064133080, "Importazione: Il separatore decimale deve essere '.' (punto) o ',' (virgola)."))
                Return False
            End If
        End If

        ' Page index 1 holds the export settings. Unlike import, no decimal separator is checked
        ' here.
        If tcImport.SelectedTabPageIndex = 1 Then
            ' The export file name is required only while this page is selected.
            If edNomeFileE.Text.Trim = "" Then
                oApp.MsgBoxErr(oApp.Tr(Me, 129597725827031250, "Esportazione: Nome di file obbligatorio."))
                Return False
            End If
            ' The export command is needed only when its execute option is ticked.
            If CBool(ckExecuteE.Checked) = True Then
                If lbCommandE.Text.Trim = "" Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 129247971079445580, "Esportazione: Comando da eseguire obbligatorio."))
                    Return False
                End If
            End If
            ' The export separator is needed only when delimited export is chosen. Empty text
            ' fails, a space passes.
            If opDelimE.Checked Then
                If edSepFieldE.Text = "" Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 129247971107101830, "Esportazione: Separatore di campo obbligatorio."))
                    Return False
                End If
            End If
        End If

        ' Delimited layout (opFixed not ticked): each field is one column number, so the only rule
        ' is that no two enabled fields share a number. The comparisons are on the raw text, not
        ' on numeric values, so "3" and "3" collide but "3" and "03" are different strings and
        ' pass.
        If Not opFixed.Checked Then

            ' First group: the article position against each other field. The article has no
            ' checkbox of its own here and always takes part, while the other field counts only
            ' when its checkbox is ticked. The non-short-circuit And also evaluates the text
            ' comparison when the box is clear, which does no harm.
            If ckDescrizione.Checked And edPosArt.Text = edPosDescr.Text Then
                oApp.MsgBoxErr(oApp.Tr(Me, 128571245200312500, "La posizione del campo descrizione non deve essere uguale alla posizione del campo articolo."))
                Return False
            End If
            If ckDesint.Checked And edPosArt.Text = edPosDesint.Text Then
                oApp.MsgBoxErr(oApp.Tr(Me, 129037935620266712, "La posizione del campo descrizione interna non deve essere uguale alla posizione del campo articolo."))
                Return False
            End If
            ' The quantity is compared with the article only when quantity is enabled. A disabled
            ' field may keep any stale number without blocking the save.
            If ckQuant.Checked And edPosArt.Text = edPosQua.Text Then
                oApp.MsgBoxErr(oApp.Tr(Me, 128571245342031250, "La posizione del campo articolo non deve essere uguale alla posizione del campo quantità."))
                Return False
            End If
            If ckPrezzo.Checked And edPosArt.Text = edPosPre.Text Then
                oApp.MsgBoxErr(oApp.Tr(Me, 128775260054076000, "La posizione del campo articolo non deve essere uguale alla posizione del campo prezzo."))
                Return False
            End If
            ' The six discount fields each get their own pair test against the article, in order 1
            ' to 6, and each has its own message.
            If ckSconto1.Checked And edPosArt.Text = edPosSc1.Text Then
                oApp.MsgBoxErr(oApp.Tr(Me, 128775253933208000, "La posizione del campo articolo non deve essere uguale alla posizione del campo sconto 1."))
                Return False
            End If
            If ckSconto2.Checked And edPosArt.Text = edPosSc2.Text Then
                oApp.MsgBoxErr(oApp.Tr(Me, 128775253920572000, "La posizione del campo articolo non deve essere uguale alla posizione del campo sconto 2."))
                Return False
            End If
            If ckSconto3.Checked And edPosArt.Text = edPosSc3.Text Then
                oApp.MsgBoxErr(oApp.Tr(Me, 128775253900292000, "La posizione del campo articolo non deve essere uguale alla posizione del campo sconto 3."))
                Return False
            End If
            If ckSconto4.Checked And edPosArt.Text = edPosSc4.Text Then
                oApp.MsgBoxErr(oApp.Tr(Me, 128775253884692000, "La posizione del campo articolo non deve essere uguale alla posizione del campo sconto 4."))
                Return False
            End If
            If ckSconto5.Checked And edPosArt.Text = edPosSc5.Text Then
                oApp.MsgBoxErr(oApp.Tr(Me, 128775253864256000, "La posizione del campo articolo non deve essere uguale alla posizione del campo sconto 5."))
                Return False
            End If
            If ckSconto6.Checked And edPosArt.Text = edPosSc6.Text Then
                oApp.MsgBoxErr(oApp.Tr(Me, 128775253849904000, "La posizione del campo articolo non deve essere uguale alla posizione del campo sconto 6."))
                Return False
            End If
            ' The delivery date joins the article group last. It is checked again against the
            ' description, internal description, quantity and price in the groups below.
            If ckDatcons.Checked And edPosArt.Text = edPosDatcons.Text Then
                oApp.MsgBoxErr(oApp.Tr(Me, 129037935938860462, "La posizione del campo articolo non deve essere uguale alla posizione del campo data consegna."))
                Return False
            End If

            ' Second group: the description against every field after it in the order internal
            ' description, quantity, price, discounts 1 to 6, delivery date. Both checkboxes must
            ' be ticked for the pair to be tested.
            If ckDescrizione.Checked And ckDesint.Checked And edPosDescr.Text = edPosDesint.Text Then
                oApp.MsgBoxErr(oApp.Tr(Me, 129037936313860462, "La posizione del campo descrizione non deve essere uguale alla posizione del campo descrizione interna."))
                Return False
            End If
            ' The description and quantity clash only if both are enabled and their texts are
            ' identical. For example, positions "2" and "2" with both boxes ticked stop the save
            ' here.
            If ckDescrizione.Checked And ckQuant.Checked And edPosDescr.Text = edPosQua.Text Then
                oApp.MsgBoxErr(oApp.Tr(Me, 128775254565320000, "La posizione del campo descrizione non deve essere uguale alla posizione del campo quantità."))
                Return False
            End If
            If ckDescrizione.Checked And ckPrezzo.Checked And edPosDescr.Text = edPosPre.Text Then
                oApp.MsgBoxErr(oApp.Tr(Me, 128775254545508000, "La posizione del campo descrizione non deve essere uguale alla posizione del campo prezzo."))
                Return False
            End If
            If ckDescrizione.Checked And ckSconto1.Checked And edPosDescr.Text = edPosSc1.Text Then
                oApp.MsgBoxErr(oApp.Tr(Me, 128775254533340000, "La posizione del campo descrizione non deve essere uguale alla posizione del campo sconto 1."))
                Return False
            End If
            If ckDescrizione.Checked And ckSconto2.Checked And edPosDescr.Text = edPosSc2.Text Then
                oApp.MsgBoxErr(oApp.Tr(Me, 128775254518052000, "La posizione del campo descrizione non deve essere uguale alla posizione del campo sconto 2."))
                Return False
            End If
            If ckDescrizione.Checked And ckSconto3.Checked And edPosDescr.Text = edPosSc3.Text Then
                oApp.MsgBoxErr(oApp.Tr(Me, 128775254499800000, "La posizione del campo descrizione non deve essere uguale alla posizione del campo sconto 3."))
                Return False
            End If
            If ckDescrizione.Checked And ckSconto4.Checked And edPosDescr.Text = edPosSc4.Text Then
                oApp.MsgBoxErr(oApp.Tr(Me, 128775254487164000, "La posizione del campo descrizione non deve essere uguale alla posizione del campo sconto 4."))
                Return False
            End If
            If ckDescrizione.Checked And ckSconto5.Checked And edPosDescr.Text = edPosSc5.Text Then
                oApp.MsgBoxErr(oApp.Tr(Me, 128775254473904000, "La posizione del campo descrizione non deve essere uguale alla posizione del campo sconto 5."))
                Return False
            End If
            ' The last discount is compared with the description, like discounts 1 to 5 above.
            If ckDescrizione.Checked And ckSconto6.Checked And edPosDescr.Text = edPosSc6.Text Then
                oApp.MsgBoxErr(oApp.Tr(Me, 128775254460800000, "La posizione del campo descrizione non deve essere uguale alla posizione del campo sconto 6."))
                Return False
            End If
            If ckDescrizione.Checked And ckDatcons.Checked And edPosDescr.Text = edPosDatcons.Text Then
                oApp.MsgBoxErr(oApp.Tr(Me, 129037936763860462, "La posizione del campo descrizione non deve essere uguale alla posizione del campo data consegna."))
                Return False
            End If

            ' Third group: the internal description against quantity, price, the six discounts and
            ' the delivery date. Its pairings with the article and the description were already
            ' handled above, so each pair is tested once.
            If ckQuant.Checked And ckDesint.Checked And edPosDesint.Text = edPosQua.Text Then
                oApp.MsgBoxErr(oApp.Tr(Me, 129037937372922962, "La posizione del campo descrizione interna non deve essere uguale alla posizione del campo quantità."))
                Return False
            End If
            If ckPrezzo.Checked And ckDesint.Checked And edPosDesint.Text = edPosPre.Text Then
                oApp.MsgBoxErr(oApp.Tr(Me, 129037937944641712, "La posizione del campo descrizione interna non deve essere uguale alla posizione del campo prezzo."))
                Return False
            End If
            ' Discount fields pair with the internal description one by one, with a message naming
            ' the discount number.
            If ckSconto1.Checked And ckDesint.Checked And edPosDesint.Text = edPosSc1.Text Then
                oApp.MsgBoxErr(oApp.Tr(Me, 129037938254641712, "La posizione del campo descrizione interna non deve essere uguale alla posizione del campo sconto 1."))
                Return False
            End If
            If ckSconto2.Checked And ckDesint.Checked And edPosDesint.Text = edPosSc2.Text Then
                oApp.MsgBoxErr(oApp.Tr(Me, 129037938587766712, "La posizione del campo descrizione interna non deve essere uguale alla posizione del campo sconto 2."))
                Return False
            End If
            If ckSconto3.Checked And ckDesint.Checked And edPosDesint.Text = edPosSc3.Text Then
                oApp.MsgBoxErr(oApp.Tr(Me, 129037938708704212, "La posizione del campo descrizione interna non deve essere uguale alla posizione del campo sconto 3."))
                Return False
            End If
            If ckSconto4.Checked And ckDesint.Checked And edPosDesint.Text = edPosSc4.Text Then
                oApp.MsgBoxErr(oApp.Tr(Me, 129037938837141712, "La posizione del campo descrizione interna non deve essere uguale alla posizione del campo sconto 4."))
                Return False
            End If
            If ckSconto5.Checked And ckDesint.Checked And edPosDesint.Text = edPosSc5.Text Then
                oApp.MsgBoxErr(oApp.Tr(Me, 129037939001829212, "La posizione del campo descrizione interna non deve essere uguale alla posizione del campo sconto 5."))
                Return False
            End If
            If ckSconto6.Checked And ckDesint.Checked And edPosDesint.Text = edPosSc6.Text Then
                oApp.MsgBoxErr(oApp.Tr(Me, 129037939156516712, "La posizione del campo descrizione interna non deve essere uguale alla posizione del campo sconto 6."))
                Return False
            End If
            ' This closes the internal-description group with the delivery date.
            If ckDatcons.Checked And ckDesint.Checked And edPosDesint.Text = edPosDatcons.Text Then
                oApp.MsgBoxErr(oApp.Tr(Me, 129037939639016712, "La posizione del campo descrizione interna non deve essere uguale alla posizione del campo data consegna."))
                Return False
            End If

            ' Fourth group: quantity against price, the six discounts and the delivery date.
            If ckPrezzo.Checked And ckQuant.Checked And edPosQua.Text = edPosPre.Text Then
                oApp.MsgBoxErr(oApp.Tr(Me, 128775254887304000, "La posizione del campo quantità non deve essere uguale alla posizione del campo prezzo."))
                Return False
            End If
            ' Quantity against discount 1. The pattern continues through discount 6.
            If ckSconto1.Checked And ckQuant.Checked And edPosQua.Text = edPosSc1.Text Then
                oApp.MsgBoxErr(oApp.Tr(Me, 128775254871080000, "La posizione del campo quantità non deve essere uguale alla posizione del campo sconto 1."))
                Return False
            End If
            If ckSconto2.Checked And ckQuant.Checked And edPosQua.Text = edPosSc2.Text Then
                oApp.MsgBoxErr(oApp.Tr(Me, 128775254857352000, "La posizione del campo quantità non deve essere uguale alla posizione del campo sconto 2."))
                Return False
            End If
            If ckSconto3.Checked And ckQuant.Checked And edPosQua.Text = edPosSc3.Text Then
                oApp.MsgBoxErr(oApp.Tr(Me, 128775254843624000, "La posizione del campo quantità non deve essere uguale alla posizione del campo sconto 3."))
                Return False
            End If
            If ckSconto4.Checked And ckQuant.Checked And edPosQua.Text = edPosSc4.Text Then
                oApp.MsgBoxErr(oApp.Tr(Me, 128775254830052000, "La posizione del campo quantità non deve essere uguale alla posizione del campo sconto 4."))
                Return False
            End If
            If ckSconto5.Checked And ckQuant.Checked And edPosQua.Text = edPosSc5.Text Then
                oApp.MsgBoxErr(oApp.Tr(Me, 128775254817416000, "La posizione del campo quantità non deve essere uguale alla posizione del campo sconto 5."))
                Return False
            End If
            If ckSconto6.Checked And ckQuant.Checked And edPosQua.Text = edPosSc6.Text Then
                oApp.MsgBoxErr(oApp.Tr(Me, 128775254798696000, "La posizione del campo quantità non deve essere uguale alla posizione del campo sconto 6."))
                Return False
            End If
            ' Quantity against the delivery date, the last pairing in this group.
            If ckDatcons.Checked And ckQuant.Checked And edPosQua.Text = edPosDatcons.Text Then
                oApp.MsgBoxErr(oApp.Tr(Me, 129037939900579212, "La posizione del campo quantità non deve essere uguale alla posizione del campo data consegna."))
                Return False
            End If

            ' Fifth and last group: price against the six discounts and the delivery date.
            ' Discounts are never compared with each other or with the delivery date, so such
            ' pairs may share a number without being stopped here.
            If ckSconto1.Checked And ckPrezzo.Checked And edPosPre.Text = edPosSc1.Text Then
                oApp.MsgBoxErr(oApp.Tr(Me, 128775255545070000, "La posizione del campo prezzo non deve essere uguale alla posizione del campo sconto 1."))
                Return False
            End If
            If ckSconto2.Checked And ckPrezzo.Checked And edPosPre.Text = edPosSc2.Text Then
                oApp.MsgBoxErr(oApp.Tr(Me, 128775255530250000, "La posizione del campo prezzo non deve essere uguale alla posizione del campo sconto 2."))
                Return False
            End If
            If ckSconto3.Checked And ckPrezzo.Checked And edPosPre.Text = edPosSc3.Text Then
                oApp.MsgBoxErr(oApp.Tr(Me, 128775255520578000, "La posizione del campo prezzo non deve essere uguale alla posizione del campo sconto 3."))
                Return False
            End If
            If ckSconto4.Checked And ckPrezzo.Checked And edPosPre.Text = edPosSc4.Text Then
                oApp.MsgBoxErr(oApp.Tr(Me, 128775255509034000, "La posizione del campo prezzo non deve essere uguale alla posizione del campo sconto 4."))
                Return False
            End If
            If ckSconto5.Checked And ckPrezzo.Checked And edPosPre.Text = edPosSc5.Text Then
                oApp.MsgBoxErr(oApp.Tr(Me, 128775255497490000, "La posizione del campo prezzo non deve essere uguale alla posizione del campo sconto 5."))
                Return False
            End If
            If ckSconto6.Checked And ckPrezzo.Checked And edPosPre.Text = edPosSc6.Text Then
                oApp.MsgBoxErr(oApp.Tr(Me, 128775255482670000, "La posizione del campo prezzo non deve essere uguale alla posizione del campo sconto 6."))
                Return False
            End If
            ' Price against delivery date ends the delimited checks. Control then skips the
            ' fixed-layout branch.
            If ckDatcons.Checked And ckPrezzo.Checked And edPosPre.Text = edPosDatcons.Text Then
                oApp.MsgBoxErr(oApp.Tr(Me, 129037940137297962, "La posizione del campo prezzo non deve essere uguale alla posizione del campo data consegna."))
                Return False
            End If

        Else

            ' Fixed layout: each field takes a column range. The ...Da box holds the initial
            ' position and the ...A box the final one, as the messages state. The article range is
            ' always checked. Equal bounds are allowed, since only start > end fails: 5 to 5
            ' passes, 6 to 5 fails.
            If CLN__STD.NTSCInt(edArtDa.Text) > CLN__STD.NTSCInt(edArtA.Text) Then
                oApp.MsgBoxErr(oApp.Tr(Me, 128571247651250000, "La posizione iniziale del campo articolo non deve superare quella finale."))
                Return False
            End If
            ' Ranges of optional fields are checked only when the field is enabled. An unticked
            ' field's boxes may hold reversed values and are still saved below.
            If ckDescrizione.Checked Then
                If CLN__STD.NTSCInt(edDescrDa.Text) > CLN__STD.NTSCInt(edDescrA.Text) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 128571247881875000, "La posizione iniziale del campo descrizione non deve superare quella finale."))
                    Return False
                End If
            End If
            If ckDesint.Checked Then
                If CLN__STD.NTSCInt(edDesintDa.Text) > CLN__STD.NTSCInt(edDesintA.Text) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 129037940556204212, "La posizione iniziale del campo descrizione interna non deve superare quella finale."))
                    Return False
                End If
            End If
            ' The quantity range must run forward. For example, 20 to 15 is refused.
            If ckQuant.Checked Then
                If CLN__STD.NTSCInt(edQuantDa.Text) > CLN__STD.NTSCInt(edQuantA.Text) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 128571248041718750, "La posizione iniziale del campo quantità non deve superare quella finale."))
                    Return False
                End If
            End If
            If ckPrezzo.Checked Then
                If CLN__STD.NTSCInt(edPreDa.Text) > CLN__STD.NTSCInt(edPreA.Text) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 128571248171093750, "La posizione iniziale del campo prezzo non deve superare quella finale."))
                    Return False
                End If
            End If
            ' Each discount range is checked on its own. Overlaps between discounts are not
            ' considered in this block.
            If ckSconto1.Checked Then
                If CLN__STD.NTSCInt(edSc1Da.Text) > CLN__STD.NTSCInt(edSc1A.Text) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 128775256369062000, "La posizione iniziale del campo sconto 1 non deve superare quella finale."))
                    Return False
                End If
            End If
            If ckSconto2.Checked Then
                If CLN__STD.NTSCInt(edSc2Da.Text) > CLN__STD.NTSCInt(edSc2A.Text) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 128775256352994000, "La posizione iniziale del campo sconto 2 non deve superare quella finale."))
                    Return False
                End If
            End If
            If ckSconto3.Checked Then
                If CLN__STD.NTSCInt(edSc3Da.Text) > CLN__STD.NTSCInt(edSc3A.Text) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 128775256340982000, "La posizione iniziale del campo sconto 3 non deve superare quella finale."))
                    Return False
                End If
            End If
            If ckSconto4.Checked Then
                If CLN__STD.NTSCInt(edSc4Da.Text) > CLN__STD.NTSCInt(edSc4A.Text) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 128775256326630000, "La posizione iniziale del campo sconto 4 non deve superare quella finale."))
                    Return False
                End If
            End If
            If ckSconto5.Checked Then
                If CLN__STD.NTSCInt(edSc5Da.Text) > CLN__STD.NTSCInt(edSc5A.Text) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 128775256314774000, "La posizione iniziale del campo sconto 5 non deve superare quella finale."))
                    Return False
                End If
            End If
            If ckSconto6.Checked Then
                If CLN__STD.NTSCInt(edSc6Da.Text) > CLN__STD.NTSCInt(edSc6A.Text) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 128775256304322000, "La posizione iniziale del campo sconto 6 non deve superare quella finale."))
                    Return False
                End If
            End If

            ' The delivery date range gets the same start-not-above-end rule.
            If ckDatcons.Checked Then
                If CLN__STD.NTSCInt(edDatconsDa.Text) > CLN__STD.NTSCInt(edDatconsA.Text) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 129037940896516712, "La posizione iniziale del campo data consegna non deve superare quella finale."))
                    Return False
                End If
            End If

            ' And binds tighter than Or in VB, so this is four "point inside range" tests joined
            ' by Or: description start in the article range, description end in the article range,
            ' article start in the description range, article end in the description range. Bounds
            ' are inclusive, so touching ranges clash: article 1–10 and description 10–30 fail,
            ' because column 10 lies in both. Article 1–10 and description 11–40 pass.
            If ckDescrizione.Checked Then
                ' The last two tests catch a range wholly inside the other. For example, article
                ' 3–4 inside description 1–10 escapes the first two tests, since 1 and 10 are
                ' outside 3–4, but the third test finds 3 within 1–10.
                If CLN__STD.NTSCInt(edDescrDa.Text) >= CLN__STD.NTSCInt(edArtDa.Text) And CLN__STD.NTSCInt(edDescrDa.Text) <= CLN__STD.NTSCInt(edArtA.Text) Or
                   CLN__STD.NTSCInt(edDescrA.Text) >= CLN__STD.NTSCInt(edArtDa.Text) And CLN__STD.NTSCInt(edDescrA.Text) <= CLN__STD.NTSCInt(edArtA.Text) Or
                   CLN__STD.NTSCInt(edArtDa.Text) >= CLN__STD.NTSCInt(edDescrDa.Text) And CLN__STD.NTSCInt(edArtDa.Text) <= CLN__STD.NTSCInt(edDescrA.Text) Or
                   CLN__STD.NTSCInt(edArtA.Text) >= CLN__STD.NTSCInt(edDescrDa.Text) And CLN__STD.NTSCInt(edArtA.Text) <= CLN__STD.NTSCInt(edDescrA.Text) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 128775256806486000, "La posizione del campo descrizione non deve essere inclusa nella posizione del campo articolo e viceversa."))
                    Return False
                End If
            End If
            ' The internal description range against the article range uses the same four-point
            ' inclusive overlap test.
            If ckDesint.Checked Then
                If CLN__STD.NTSCInt(edDesintDa.Text) >= CLN__STD.NTSCInt(edArtDa.Text) And CLN__STD.NTSCInt(edDesintDa.Text) <= CLN__STD.NTSCInt(edArtA.Text) Or
                   CLN__STD.NTSCInt(edDesintA.Text) >= CLN__STD.NTSCInt(edArtDa.Text) And CLN__STD.NTSCInt(edDesintA.Text) <= CLN__STD.NTSCInt(edArtA.Text) Or
                   CLN__STD.NTSCInt(edArtDa.Text) >= CLN__STD.NTSCInt(edDesintDa.Text) And CLN__STD.NTSCInt(edArtDa.Text) <= CLN__STD.NTSCInt(edDesintA.Text) Or
                   CLN__STD.NTSCInt(edArtA.Text) >= CLN__STD.NTSCInt(edDesintDa.Text) And CLN__STD.NTSCInt(edArtA.Text) <= CLN__STD.NTSCInt(edDesintA.Text) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 129037942606086852, "La posizione del campo descrizione interna non deve essere inclusa nella posizione del campo articolo e viceversa."))
                    Return False
                End If
            End If
            ' Quantity against article. Here the article range is the reference, and the test is
            ' symmetric, so the order of the two ranges does not matter.
            If ckQuant.Checked Then
                If CLN__STD.NTSCInt(edQuantDa.Text) >= CLN__STD.NTSCInt(edArtDa.Text) And CLN__STD.NTSCInt(edQuantDa.Text) <= CLN__STD.NTSCInt(edArtA.Text) Or
                   CLN__STD.NTSCInt(edQuantA.Text) >= CLN__STD.NTSCInt(edArtDa.Text) And CLN__STD.NTSCInt(edQuantA.Text) <= CLN__STD.NTSCInt(edArtA.Text) Or
                   CLN__STD.NTSCInt(edArtDa.Text) >= CLN__STD.NTSCInt(edQuantDa.Text) And CLN__STD.NTSCInt(edArtDa.Text) <= CLN__STD.NTSCInt(edQuantA.Text) Or
                   CLN__STD.NTSCInt(edArtA.Text) >= CLN__STD.NTSCInt(edQuantDa.Text) And CLN__STD.NTSCInt(edArtA.Text) <= CLN__STD.NTSCInt(edQuantA.Text) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 128775256779498000, "La posizione del campo quantità non deve essere inclusa nella posizione del campo articolo e viceversa."))
                    Return False
                End If
            End If
            ' Price against article, same overlap rule. For example, article 1–13 and price 14–22
            ' are accepted.
            If ckPrezzo.Checked Then
                If CLN__STD.NTSCInt(edPreDa.Text) >= CLN__STD.NTSCInt(edArtDa.Text) And CLN__STD.NTSCInt(edPreDa.Text) <= CLN__STD.NTSCInt(edArtA.Text) Or
                   CLN__STD.NTSCInt(edPreA.Text) >= CLN__STD.NTSCInt(edArtDa.Text) And CLN__STD.NTSCInt(edPreA.Text) <= CLN__STD.NTSCInt(edArtA.Text) Or
                   CLN__STD.NTSCInt(edArtDa.Text) >= CLN__STD.NTSCInt(edPreDa.Text) And CLN__STD.NTSCInt(edArtDa.Text) <= CLN__STD.NTSCInt(edPreA.Text) Or
                   CLN__STD.NTSCInt(edArtA.Text) >= CLN__STD.NTSCInt(edPreDa.Text) And CLN__STD.NTSCInt(edArtA.Text) <= CLN__STD.NTSCInt(edPreA.Text) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 128775256761714000, "La posizione del campo prezzo non deve essere inclusa nella posizione del campo articolo e viceversa."))
                    Return False
                End If
            End If
            ' Discount 1 against article. The same structure repeats for discounts 2 to 6 and the
            ' delivery date, each enabled only by its own checkbox.
            If ckSconto1.Checked Then
                If CLN__STD.NTSCInt(edSc1Da.Text) >= CLN__STD.NTSCInt(edArtDa.Text) And CLN__STD.NTSCInt(edSc1Da.Text) <= CLN__STD.NTSCInt(edArtA.Text) Or
                   CLN__STD.NTSCInt(edSc1A.Text) >= CLN__STD.NTSCInt(edArtDa.Text) And CLN__STD.NTSCInt(edSc1A.Text) <= CLN__STD.NTSCInt(edArtA) Or
                   CLN__STD.NTSCInt(edArtDa.Text) >= CLN__STD.NTSCInt(edSc1Da) And CLN__STD.NTSCInt(edArtDa.Text) <= CLN__STD.NTSCInt(edSc1A) Or
                   CLN__STD.NTSCInt(edArtA.Text) >= CLN__STD.NTSCInt(edSc1Da) And CLN__STD.NTSCInt(edArtA.Text) <= CLN__STD.NTSCInt(edSc1A) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 128775256748766000, "La posizione del campo sconto 1 non deve essere inclusa nella posizione del campo articolo e viceversa."))
                    Return False
                End If
            End If
            If ckSconto2.Checked Then
                If CLN__STD.NTSCInt(edSc2Da.Text) >= CLN__STD.NTSCInt(edArtDa.Text) And CLN__STD.NTSCInt(edSc2Da.Text) <= CLN__STD.NTSCInt(edArtA.Text) Or
                   CLN__STD.NTSCInt(edSc2A.Text) >= CLN__STD.NTSCInt(edArtDa.Text) And CLN__STD.NTSCInt(edSc2A.Text) <= CLN__STD.NTSCInt(edArtA) Or
                   CLN__STD.NTSCInt(edArtDa.Text) >= CLN__STD.NTSCInt(edSc2Da) And CLN__STD.NTSCInt(edArtDa.Text) <= CLN__STD.NTSCInt(edSc2A) Or
                   CLN__STD.NTSCInt(edArtA.Text) >= CLN__STD.NTSCInt(edSc2Da) And CLN__STD.NTSCInt(edArtA.Text) <= CLN__STD.NTSCInt(edSc2A) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 128775256730514000, "La posizione del campo sconto 2 non deve essere inclusa nella posizione del campo articolo e viceversa."))
                    Return False
                End If
            End If
            If ckSconto3.Checked Then
                If CLN__STD.NTSCInt(edSc3Da.Text) >= CLN__STD.NTSCInt(edArtDa.Text) And CLN__STD.NTSCInt(edSc3Da.Text) <= CLN__STD.NTSCInt(edArtA.Text) Or
                   CLN__STD.NTSCInt(edSc3A.Text) >= CLN__STD.NTSCInt(edArtDa.Text) And CLN__STD.NTSCInt(edSc3A.Text) <= CLN__STD.NTSCInt(edArtA) Or
                   CLN__STD.NTSCInt(edArtDa.Text) >= CLN__STD.NTSCInt(edSc3Da) And CLN__STD.NTSCInt(edArtDa.Text) <= CLN__STD.NTSCInt(edSc3A) Or
                   CLN__STD.NTSCInt(edArtA.Text) >= CLN__STD.NTSCInt(edSc3Da) And CLN__STD.NTSCInt(edArtA.Text) <= CLN__STD.NTSCInt(edSc3A) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 128775256720374000, "La posizione del campo sconto 3 non deve essere inclusa nella posizione del campo articolo e viceversa."))
                    Return False
                End If
            End If
            If ckSconto4.Checked Then
                If CLN__STD.NTSCInt(edSc4Da.Text) >= CLN__STD.NTSCInt(edArtDa.Text) And CLN__STD.NTSCInt(edSc4Da.Text) <= CLN__STD.NTSCInt(edArtA.Text) Or
                   CLN__STD.NTSCInt(edSc4A.Text) >= CLN__STD.NTSCInt(edArtDa.Text) And CLN__STD.NTSCInt(edSc4A.Text) <= CLN__STD.NTSCInt(edArtA) Or
                   CLN__STD.NTSCInt(edArtDa.Text) >= CLN__STD.NTSCInt(edSc4Da) And CLN__STD.NTSCInt(edArtDa.Text) <= CLN__STD.NTSCInt(edSc4A) Or
                   CLN__STD.NTSCInt(edArtA.Text) >= CLN__STD.NTSCInt(edSc4Da) And CLN__STD.NTSCInt(edArtA.Text) <= CLN__STD.NTSCInt(edSc4A) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 128775256711326000, "La posizione del campo sconto 4 non deve essere inclusa nella posizione del campo articolo e viceversa."))
                    Return False
                End If
            End If
            If ckSconto5.Checked Then
                If CLN__STD.NTSCInt(edSc5Da.Text) >= CLN__STD.NTSCInt(edArtDa.Text) And CLN__STD.NTSCInt(edSc5Da.Text) <= CLN__STD.NTSCInt(edArtA.Text) Or
                   CLN__STD.NTSCInt(edSc5A.Text) >= CLN__STD.NTSCInt(edArtDa.Text) And CLN__STD.NTSCInt(edSc5A.Text) <= CLN__STD.NTSCInt(edArtA) Or
                   CLN__STD.NTSCInt(edArtDa.Text) >= CLN__STD.NTSCInt(edSc5Da) And CLN__STD.NTSCInt(edArtDa.Text) <= CLN__STD.NTSCInt(edSc5A) Or
                   CLN__STD.NTSCInt(edArtA.Text) >= CLN__STD.NTSCInt(edSc5Da) And CLN__STD.NTSCInt(edArtA.Text) <= CLN__STD.NTSCInt(edSc5A) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 128775260064840000, "La posizione del campo sconto 5 non deve essere inclusa nella posizione del campo articolo e viceversa."))
                    Return False
                End If
            End If
            If ckSconto6.Checked Then
                If CLN__STD.NTSCInt(edSc6Da.Text) >= CLN__STD.NTSCInt(edArtDa.Text) And CLN__STD.NTSCInt(edSc6Da.Text) <= CLN__STD.NTSCInt(edArtA.Text) Or
                   CLN__STD.NTSCInt(edSc6A.Text) >= CLN__STD.NTSCInt(edArtDa.Text) And CLN__STD.NTSCInt(edSc6A.Text) <= CLN__STD.NTSCInt(edArtA) Or
                   CLN__STD.NTSCInt(edArtDa.Text) >= CLN__STD.NTSCInt(edSc6Da) And CLN__STD.NTSCInt(edArtDa.Text) <= CLN__STD.NTSCInt(edSc6A) Or
                   CLN__STD.NTSCInt(edArtA.Text) >= CLN__STD.NTSCInt(edSc6Da) And CLN__STD.NTSCInt(edArtA.Text) <= CLN__STD.NTSCInt(edSc6A) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 128775256685586000, "La posizione del campo sconto 6 non deve essere inclusa nella posizione del campo articolo e viceversa."))
                    Return False
                End If
            End If
            ' Delivery date against article ends the article comparisons for the fixed layout.
            If ckDatcons.Checked Then
                If CLN__STD.NTSCInt(edDatconsDa.Text) >= CLN__STD.NTSCInt(edArtDa.Text) And CLN__STD.NTSCInt(edDatconsDa.Text) <= CLN__STD.NTSCInt(edArtA.Text) Or
                   CLN__STD.NTSCInt(edDatconsA.Text) >= CLN__STD.NTSCInt(edArtDa.Text) And CLN__STD.NTSCInt(edDatconsA.Text) <= CLN__STD.NTSCInt(edArtA) Or
                   CLN__STD.NTSCInt(edArtDa.Text) >= CLN__STD.NTSCInt(edDatconsDa) And CLN__STD.NTSCInt(edArtDa.Text) <= CLN__STD.NTSCInt(edDatconsA) Or
                   CLN__STD.NTSCInt(edArtA.Text) >= CLN__STD.NTSCInt(edDatconsDa) And CLN__STD.NTSCInt(edArtA.Text) <= CLN__STD.NTSCInt(edDatconsA) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 129037943243274352, "La posizione del campo data consegna non deve essere inclusa nella posizione del campo articolo e viceversa."))
                    Return False
                End If
            End If

            ' Description against the other ranges, starting with the internal description. Both
            ' fields must be enabled, and the test itself is the same four-point overlap.
            If ckDescrizione.Checked And ckDesint.Checked Then
                If CLN__STD.NTSCInt(edDesintDa.Text) >= CLN__STD.NTSCInt(edDescrDa.Text) And CLN__STD.NTSCInt(edDesintDa.Text) <= CLN__STD.NTSCInt(edDescrA.Text) Or
                   CLN__STD.NTSCInt(edDesintA.Text) >= CLN__STD.NTSCInt(edDescrDa.Text) And CLN__STD.NTSCInt(edDesintA.Text) <= CLN__STD.NTSCInt(edDescrA.Text) Or
                   CLN__STD.NTSCInt(edDescrDa.Text) >= CLN__STD.NTSCInt(edDesintDa.Text) And CLN__STD.NTSCInt(edDescrDa.Text) <= CLN__STD.NTSCInt(edDesintA.Text) Or
                   CLN__STD.NTSCInt(edDescrA.Text) >= CLN__STD.NTSCInt(edDesintDa.Text) And CLN__STD.NTSCInt(edDescrA.Text) <= CLN__STD.NTSCInt(edDesintA.Text) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 129037943977336852, "La posizione del campo descrizione non deve essere inclusa nella posizione del campo descrizione interna e viceversa."))
                    Return False
                End If
            End If
            ' Description against quantity. For example, description 14–40 and quantity 41–48
            ' pass, while quantity 40–48 fails because 40 lies within 14–40.
            If ckDescrizione.Checked And ckQuant.Checked Then
                If CLN__STD.NTSCInt(edQuantDa.Text) >= CLN__STD.NTSCInt(edDescrDa.Text) And CLN__STD.NTSCInt(edQuantDa.Text) <= CLN__STD.NTSCInt(edDescrA.Text) Or
                   CLN__STD.NTSCInt(edQuantA.Text) >= CLN__STD.NTSCInt(edDescrDa.Text) And CLN__STD.NTSCInt(edQuantA.Text) <= CLN__STD.NTSCInt(edDescrA.Text) Or
                   CLN__STD.NTSCInt(edDescrDa.Text) >= CLN__STD.NTSCInt(edQuantDa.Text) And CLN__STD.NTSCInt(edDescrDa.Text) <= CLN__STD.NTSCInt(edQuantA.Text) Or
                   CLN__STD.NTSCInt(edDescrA.Text) >= CLN__STD.NTSCInt(edQuantDa.Text) And CLN__STD.NTSCInt(edDescrA.Text) <= CLN__STD.NTSCInt(edQuantA.Text) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 128571248820156250, "La posizione del campo descrizione non deve essere inclusa nella posizione del campo quantità e viceversa."))
                    Return False
                End If
            End If
            If ckDescrizione.Checked And ckPrezzo.Checked Then
                If CLN__STD.NTSCInt(edPreDa.Text) >= CLN__STD.NTSCInt(edDescrDa.Text) And CLN__STD.NTSCInt(edPreDa.Text) <= CLN__STD.NTSCInt(edDescrA.Text) Or
                   CLN__STD.NTSCInt(edPreA.Text) >= CLN__STD.NTSCInt(edDescrDa.Text) And CLN__STD.NTSCInt(edPreA.Text) <= CLN__STD.NTSCInt(edDescrA.Text) Or
                   CLN__STD.NTSCInt(edDescrDa.Text) >= CLN__STD.NTSCInt(edPreDa.Text) And CLN__STD.NTSCInt(edDescrDa.Text) <= CLN__STD.NTSCInt(edPreA.Text) Or
                   CLN__STD.NTSCInt(edDescrA.Text) >= CLN__STD.NTSCInt(edPreDa.Text) And CLN__STD.NTSCInt(edDescrA.Text) <= CLN__STD.NTSCInt(edPreA.Text) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 128571249002031250, "La posizione del campo descrizione non deve essere inclusa nella posizione del campo prezzo e viceversa."))
                    Return False
                End If
            End If
            ' Description against each discount range in turn, then the delivery date.
            If ckDescrizione.Checked And ckSconto1.Checked Then
                If CLN__STD.NTSCInt(edSc1Da.Text) >= CLN__STD.NTSCInt(edDescrDa) And CLN__STD.NTSCInt(edSc1Da.Text) <= CLN__STD.NTSCInt(edDescrA) Or
                   CLN__STD.NTSCInt(edSc1A.Text) >= CLN__STD.NTSCInt(edDescrDa) And CLN__STD.NTSCInt(edSc1A.Text) <= CLN__STD.NTSCInt(edDescrA) Or
                   CLN__STD.NTSCInt(edDescrDa.Text) >= CLN__STD.NTSCInt(edSc1Da) And CLN__STD.NTSCInt(edDescrDa.Text) <= CLN__STD.NTSCInt(edSc1A) Or
                   CLN__STD.NTSCInt(edDescrA.Text) >= CLN__STD.NTSCInt(edSc1Da) And CLN__STD.NTSCInt(edDescrA.Text) <= CLN__STD.NTSCInt(edSc1A) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 128775260075292000, "La posizione del campo descrizione non deve essere inclusa nella posizione del campo sconto 1 e viceversa."))
                    Return False
                End If
            End If
            If ckDescrizione.Checked And ckSconto2.Checked Then
                If CLN__STD.NTSCInt(edSc2Da.Text) >= CLN__STD.NTSCInt(edDescrDa) And CLN__STD.NTSCInt(edSc2Da.Text) <= CLN__STD.NTSCInt(edDescrA) Or
                   CLN__STD.NTSCInt(edSc2A.Text) >= CLN__STD.NTSCInt(edDescrDa) And CLN__STD.NTSCInt(edSc2A.Text) <= CLN__STD.NTSCInt(edDescrA) Or
                   CLN__STD.NTSCInt(edDescrDa.Text) >= CLN__STD.NTSCInt(edSc2Da) And CLN__STD.NTSCInt(edDescrDa.Text) <= CLN__STD.NTSCInt(edSc2A) Or
                   CLN__STD.NTSCInt(edDescrA.Text) >= CLN__STD.NTSCInt(edSc2Da) And CLN__STD.NTSCInt(edDescrA.Text) <= CLN__STD.NTSCInt(edSc2A) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 128775260085900000, "La posizione del campo descrizione non deve essere inclusa nella posizione del campo sconto 2 e viceversa."))
                    Return False
                End If
            End If
            If ckDescrizione.Checked And ckSconto3.Checked Then
                If CLN__STD.NTSCInt(edSc3Da.Text) >= CLN__STD.NTSCInt(edDescrDa) And CLN__STD.NTSCInt(edSc3Da.Text) <= CLN__STD.NTSCInt(edDescrA) Or
                   CLN__STD.NTSCInt(edSc3A.Text) >= CLN__STD.NTSCInt(edDescrDa) And CLN__STD.NTSCInt(edSc3A.Text) <= CLN__STD.NTSCInt(edDescrA) Or
                   CLN__STD.NTSCInt(edDescrDa.Text) >= CLN__STD.NTSCInt(edSc3Da) And CLN__STD.NTSCInt(edDescrDa.Text) <= CLN__STD.NTSCInt(edSc3A) Or
                   CLN__STD.NTSCInt(edDescrA.Text) >= CLN__STD.NTSCInt(edSc3Da) And CLN__STD.NTSCInt(edDescrA.Text) <= CLN__STD.NTSCInt(edSc3A) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 128775260096196000, "La posizione del campo descrizione non deve essere inclusa nella posizione del campo sconto 3 e viceversa."))
                    Return False
                End If
            End If
            If ckDescrizione.Checked And ckSconto4.Checked Then
                If CLN__STD.NTSCInt(edSc4Da.Text) >= CLN__STD.NTSCInt(edDescrDa) And CLN__STD.NTSCInt(edSc4Da.Text) <= CLN__STD.NTSCInt(edDescrA) Or
                   CLN__STD.NTSCInt(edSc4A.Text) >= CLN__STD.NTSCInt(edDescrDa) And CLN__STD.NTSCInt(edSc4A.Text) <= CLN__STD.NTSCInt(edDescrA) Or
                   CLN__STD.NTSCInt(edDescrDa.Text) >= CLN__STD.NTSCInt(edSc4Da) And CLN__STD.NTSCInt(edDescrDa.Text) <= CLN__STD.NTSCInt(edSc4A) Or
                   CLN__STD.NTSCInt(edDescrA.Text) >= CLN__STD.NTSCInt(edSc4Da) And CLN__STD.NTSCInt(edDescrA.Text) <= CLN__STD.NTSCInt(edSc4A) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 128775260105244000, "La posizione del campo descrizione non deve essere inclusa nella posizione del campo sconto 4 e viceversa."))
                    Return False
                End If
            End If
            If ckDescrizione.Checked And ckSconto5.Checked Then
                If CLN__STD.NTSCInt(edSc5Da.Text) >= CLN__STD.NTSCInt(edDescrDa) And CLN__STD.NTSCInt(edSc5Da.Text) <= CLN__STD.NTSCInt(edDescrA) Or
                   CLN__STD.NTSCInt(edSc5A.Text) >= CLN__STD.NTSCInt(edDescrDa) And CLN__STD.NTSCInt(edSc5A.Text) <= CLN__STD.NTSCInt(edDescrA) Or
                   CLN__STD.NTSCInt(edDescrDa.Text) >= CLN__STD.NTSCInt(edSc5Da) And CLN__STD.NTSCInt(edDescrDa.Text) <= CLN__STD.NTSCInt(edSc5A) Or
                   CLN__STD.NTSCInt(edDescrA.Text) >= CLN__STD.NTSCInt(edSc5Da) And CLN__STD.NTSCInt(edDescrA.Text) <= CLN__STD.NTSCInt(edSc5A) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 128775260116476000, "La posizione del campo descrizione non deve essere inclusa nella posizione del campo sconto 5 e viceversa."))
                    Return False
                End If
            End If
            If ckDescrizione.Checked And ckSconto6.Checked Then
                If CLN__STD.NTSCInt(edSc6Da.Text) >= CLN__STD.NTSCInt(edDescrDa) And CLN__STD.NTSCInt(edSc6Da.Text) <= CLN__STD.NTSCInt(edDescrA) Or
                   CLN__STD.NTSCInt(edSc6A.Text) >= CLN__STD.NTSCInt(edDescrDa) And CLN__STD.NTSCInt(edSc6A.Text) <= CLN__STD.NTSCInt(edDescrA) Or
                   CLN__STD.NTSCInt(edDescrDa.Text) >= CLN__STD.NTSCInt(edSc6Da) And CLN__STD.NTSCInt(edDescrDa.Text) <= CLN__STD.NTSCInt(edSc6A) Or
                   CLN__STD.NTSCInt(edDescrA.Text) >= CLN__STD.NTSCInt(edSc6Da) And CLN__STD.NTSCInt(edDescrA.Text) <= CLN__STD.NTSCInt(edSc6A) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 128775260123028000, "La posizione del campo descrizione non deve essere inclusa nella posizione del campo sconto 6 e viceversa."))
                    Return False
                End If
            End If
            If ckDescrizione.Checked And ckDatcons.Checked Then
                If CLN__STD.NTSCInt(edDatconsDa.Text) >= CLN__STD.NTSCInt(edDescrDa) And CLN__STD.NTSCInt(edDatconsDa.Text) <= CLN__STD.NTSCInt(edDescrA) Or
                   CLN__STD.NTSCInt(edDatconsA.Text) >= CLN__STD.NTSCInt(edDescrDa) And CLN__STD.NTSCInt(edDatconsA.Text) <= CLN__STD.NTSCInt(edDescrA) Or
                   CLN__STD.NTSCInt(edDescrDa.Text) >= CLN__STD.NTSCInt(edDatconsDa) And CLN__STD.NTSCInt(edDescrDa.Text) <= CLN__STD.NTSCInt(edDatconsA) Or
                   CLN__STD.NTSCInt(edDescrA.Text) >= CLN__STD.NTSCInt(edDatconsDa) And CLN__STD.NTSCInt(edDescrA.Text) <= CLN__STD.NTSCInt(edDatconsA) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 129037945407336852, "La posizione del campo descrizione non deve essere inclusa nella posizione del campo data consegna e viceversa."))
                    Return False
                End If
            End If

            ' Internal description against the later fields: quantity, price, discounts, delivery
            ' date.
            If ckDesint.Checked And ckQuant.Checked Then
                If CLN__STD.NTSCInt(edQuantDa.Text) >= CLN__STD.NTSCInt(edDesintDa.Text) And CLN__STD.NTSCInt(edQuantDa.Text) <= CLN__STD.NTSCInt(edDesintA.Text) Or
                   CLN__STD.NTSCInt(edQuantA.Text) >= CLN__STD.NTSCInt(edDesintDa.Text) And CLN__STD.NTSCInt(edQuantA.Text) <= CLN__STD.NTSCInt(edDesintA.Text) Or
                   CLN__STD.NTSCInt(edDesintDa.Text) >= CLN__STD.NTSCInt(edQuantDa.Text) And CLN__STD.NTSCInt(edDesintDa.Text) <= CLN__STD.NTSCInt(edQuantA.Text) Or
                   CLN__STD.NTSCInt(edDesintA.Text) >= CLN__STD.NTSCInt(edQuantDa.Text) And CLN__STD.NTSCInt(edDesintA.Text) <= CLN__STD.NTSCInt(edQuantA.Text) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 129037946799524352, "La posizione del campo descrizione interna non deve essere inclusa nella posizione del campo quantità e viceversa."))
                    Return False
                End If
            End If
            If ckDesint.Checked And ckPrezzo.Checked Then
                If CLN__STD.NTSCInt(edPreDa.Text) >= CLN__STD.NTSCInt(edDesintDa.Text) And CLN__STD.NTSCInt(edPreDa.Text) <= CLN__STD.NTSCInt(edDesintA.Text) Or
                   CLN__STD.NTSCInt(edPreA.Text) >= CLN__STD.NTSCInt(edDesintDa.Text) And CLN__STD.NTSCInt(edPreA.Text) <= CLN__STD.NTSCInt(edDesintA.Text) Or
                   CLN__STD.NTSCInt(edDesintDa.Text) >= CLN__STD.NTSCInt(edPreDa.Text) And CLN__STD.NTSCInt(edDesintDa.Text) <= CLN__STD.NTSCInt(edPreA.Text) Or
                   CLN__STD.NTSCInt(edDesintA.Text) >= CLN__STD.NTSCInt(edPreDa.Text) And CLN__STD.NTSCInt(edDesintA.Text) <= CLN__STD.NTSCInt(edPreA.Text) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 129037947459993102, "La posizione del campo descrizione interna non deve essere inclusa nella posizione del campo prezzo e viceversa."))
                    Return False
                End If
            End If
            ' Each discount pairs with the internal description individually.
            If ckDesint.Checked And ckSconto1.Checked Then
                If CLN__STD.NTSCInt(edSc1Da.Text) >= CLN__STD.NTSCInt(edDesintDa) And CLN__STD.NTSCInt(edSc1Da.Text) <= CLN__STD.NTSCInt(edDesintA) Or
                   CLN__STD.NTSCInt(edSc1A.Text) >= CLN__STD.NTSCInt(edDesintDa) And CLN__STD.NTSCInt(edSc1A.Text) <= CLN__STD.NTSCInt(edDesintA) Or
                   CLN__STD.NTSCInt(edDesintDa.Text) >= CLN__STD.NTSCInt(edSc1Da) And CLN__STD.NTSCInt(edDesintDa.Text) <= CLN__STD.NTSCInt(edSc1A) Or
                   CLN__STD.NTSCInt(edDesintA.Text) >= CLN__STD.NTSCInt(edSc1Da) And CLN__STD.NTSCInt(edDesintA.Text) <= CLN__STD.NTSCInt(edSc1A) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 129037948317961852, "La posizione del campo descrizione interna non deve essere inclusa nella posizione del campo sconto 1 e viceversa."))
                    Return False
                End If
            End If
            If ckDesint.Checked And ckSconto2.Checked Then
                If CLN__STD.NTSCInt(edSc2Da.Text) >= CLN__STD.NTSCInt(edDesintDa) And CLN__STD.NTSCInt(edSc2Da.Text) <= CLN__STD.NTSCInt(edDesintA) Or
                   CLN__STD.NTSCInt(edSc2A.Text) >= CLN__STD.NTSCInt(edDesintDa) And CLN__STD.NTSCInt(edSc2A.Text) <= CLN__STD.NTSCInt(edDesintA) Or
                   CLN__STD.NTSCInt(edDesintDa.Text) >= CLN__STD.NTSCInt(edSc2Da) And CLN__STD.NTSCInt(edDesintDa.Text) <= CLN__STD.NTSCInt(edSc2A) Or
                   CLN__STD.NTSCInt(edDesintA.Text) >= CLN__STD.NTSCInt(edSc2Da) And CLN__STD.NTSCInt(edDesintA.Text) <= CLN__STD.NTSCInt(edSc2A) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 129038023223806992, "La posizione del campo descrizione interna non deve essere inclusa nella posizione del campo sconto 2 e viceversa."))
                    Return False
                End If
            End If
            If ckDesint.Checked And ckSconto3.Checked Then
                If CLN__STD.NTSCInt(edSc3Da.Text) >= CLN__STD.NTSCInt(edDesintDa) And CLN__STD.NTSCInt(edSc3Da.Text) <= CLN__STD.NTSCInt(edDesintA) Or
                   CLN__STD.NTSCInt(edSc3A.Text) >= CLN__STD.NTSCInt(edDesintDa) And CLN__STD.NTSCInt(edSc3A.Text) <= CLN__STD.NTSCInt(edDesintA) Or
                   CLN__STD.NTSCInt(edDesintDa.Text) >= CLN__STD.NTSCInt(edSc3Da) And CLN__STD.NTSCInt(edDesintDa.Text) <= CLN__STD.NTSCInt(edSc3A) Or
                   CLN__STD.NTSCInt(edDesintA.Text) >= CLN__STD.NTSCInt(edSc3Da) And CLN__STD.NTSCInt(edDesintA.Text) <= CLN__STD.NTSCInt(edSc3A) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 129038024774765899, "La posizione del campo descrizione interna non deve essere inclusa nella posizione del campo sconto 3 e viceversa."))
                    Return False
                End If
            End If
            If ckDesint.Checked And ckSconto4.Checked Then
                If CLN__STD.NTSCInt(edSc4Da.Text) >= CLN__STD.NTSCInt(edDesintDa) And CLN__STD.NTSCInt(edSc4Da.Text) <= CLN__STD.NTSCInt(edDesintA) Or
                   CLN__STD.NTSCInt(edSc4A.Text) >= CLN__STD.NTSCInt(edDesintDa) And CLN__STD.NTSCInt(edSc4A.Text) <= CLN__STD.NTSCInt(edDesintA) Or
                   CLN__STD.NTSCInt(edDesintDa.Text) >= CLN__STD.NTSCInt(edSc4Da) And CLN__STD.NTSCInt(edDesintDa.Text) <= CLN__STD.NTSCInt(edSc4A) Or
                   CLN__STD.NTSCInt(edDesintA.Text) >= CLN__STD.NTSCInt(edSc4Da) And CLN__STD.NTSCInt(edDesintA.Text) <= CLN__STD.NTSCInt(edSc4A) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 129038025613061854, "La posizione del campo descrizione interna non deve essere inclusa nella posizione del campo sconto 4 e viceversa."))
                    Return False
                End If
            End If
            If ckDesint.Checked And ckSconto5.Checked Then
                If CLN__STD.NTSCInt(edSc5Da.Text) >= CLN__STD.NTSCInt(edDesintDa) And CLN__STD.NTSCInt(edSc5Da.Text) <= CLN__STD.NTSCInt(edDesintA) Or
                   CLN__STD.NTSCInt(edSc5A.Text) >= CLN__STD.NTSCInt(edDesintDa) And CLN__STD.NTSCInt(edSc5A.Text) <= CLN__STD.NTSCInt(edDesintA) Or
                   CLN__STD.NTSCInt(edDesintDa.Text) >= CLN__STD.NTSCInt(edSc5Da) And CLN__STD.NTSCInt(edDesintDa.Text) <= CLN__STD.NTSCInt(edSc5A) Or
                   CLN__STD.NTSCInt(edDesintA.Text) >= CLN__STD.NTSCInt(edSc5Da) And CLN__STD.NTSCInt(edDesintA.Text) <= CLN__STD.NTSCInt(edSc5A) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 129038026162059919, "La posizione del campo descrizione interna non deve essere inclusa nella posizione del campo sconto 5 e viceversa."))
                    Return False
                End If
            End If
            If ckDesint.Checked And ckSconto6.Checked Then
                If CLN__STD.NTSCInt(edSc6Da.Text) >= CLN__STD.NTSCInt(edDesintDa) And CLN__STD.NTSCInt(edSc6Da.Text) <= CLN__STD.NTSCInt(edDesintA) Or
                   CLN__STD.NTSCInt(edSc6A.Text) >= CLN__STD.NTSCInt(edDesintDa) And CLN__STD.NTSCInt(edSc6A.Text) <= CLN__STD.NTSCInt(edDesintA) Or
                   CLN__STD.NTSCInt(edDesintDa.Text) >= CLN__STD.NTSCInt(edSc6Da) And CLN__STD.NTSCInt(edDesintDa.Text) <= CLN__STD.NTSCInt(edSc6A) Or
                   CLN__STD.NTSCInt(edDesintA.Text) >= CLN__STD.NTSCInt(edSc6Da) And CLN__STD.NTSCInt(edDesintA.Text) <= CLN__STD.NTSCInt(edSc6A) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 129038026727824489, "La posizione del campo descrizione interna non deve essere inclusa nella posizione del campo sconto 6 e viceversa."))
                    Return False
                End If
            End If
            If ckDesint.Checked And ckDatcons.Checked Then
                If CLN__STD.NTSCInt(edDatconsDa.Text) >= CLN__STD.NTSCInt(edDesintDa) And CLN__STD.NTSCInt(edDatconsDa.Text) <= CLN__STD.NTSCInt(edDesintA) Or
                   CLN__STD.NTSCInt(edDatconsA.Text) >= CLN__STD.NTSCInt(edDesintDa) And CLN__STD.NTSCInt(edDatconsA.Text) <= CLN__STD.NTSCInt(edDesintA) Or
                   CLN__STD.NTSCInt(edDesintDa.Text) >= CLN__STD.NTSCInt(edDatconsDa) And CLN__STD.NTSCInt(edDesintDa.Text) <= CLN__STD.NTSCInt(edDatconsA) Or
                   CLN__STD.NTSCInt(edDesintA.Text) >= CLN__STD.NTSCInt(edDatconsDa) And CLN__STD.NTSCInt(edDesintA.Text) <= CLN__STD.NTSCInt(edDatconsA) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 129038027839883104, "La posizione del campo descrizione interna non deve essere inclusa nella posizione del campo data consegna e viceversa."))
                    Return False
                End If
            End If

            ' Quantity against price, then quantity against each discount and the delivery date.
            If ckPrezzo.Checked And ckQuant.Checked Then
                If CLN__STD.NTSCInt(edQuantDa.Text) >= CLN__STD.NTSCInt(edPreDa.Text) And CLN__STD.NTSCInt(edQuantDa.Text) <= CLN__STD.NTSCInt(edPreA.Text) Or
                   CLN__STD.NTSCInt(edQuantA.Text) >= CLN__STD.NTSCInt(edPreDa.Text) And CLN__STD.NTSCInt(edQuantA.Text) <= CLN__STD.NTSCInt(edPreA.Text) Or
                   CLN__STD.NTSCInt(edPreDa.Text) >= CLN__STD.NTSCInt(edQuantDa.Text) And CLN__STD.NTSCInt(edPreDa.Text) <= CLN__STD.NTSCInt(edQuantA.Text) Or
                   CLN__STD.NTSCInt(edPreA.Text) >= CLN__STD.NTSCInt(edQuantDa.Text) And CLN__STD.NTSCInt(edPreA.Text) <= CLN__STD.NTSCInt(edQuantA.Text) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 128571249138750000, "La posizione del campo quantità non deve essere inclusa nella posizione del campo prezzo e viceversa."))
                    Return False
                End If
            End If
            ' Here the quantity range is the one tested first against the discount range. The
            ' symmetric test makes the order irrelevant to the result.
            If ckSconto1.Checked And ckQuant.Checked Then
                If CLN__STD.NTSCInt(edQuantDa.Text) >= CLN__STD.NTSCInt(edSc1Da) And CLN__STD.NTSCInt(edQuantDa.Text) <= CLN__STD.NTSCInt(edSc1A) Or
                   CLN__STD.NTSCInt(edQuantA.Text) >= CLN__STD.NTSCInt(edSc1Da) And CLN__STD.NTSCInt(edQuantA.Text) <= CLN__STD.NTSCInt(edSc1A) Or
                   CLN__STD.NTSCInt(edSc1Da.Text) >= CLN__STD.NTSCInt(edQuantDa) And CLN__STD.NTSCInt(edSc1Da.Text) <= CLN__STD.NTSCInt(edQuantA) Or
                   CLN__STD.NTSCInt(edSc1A.Text) >= CLN__STD.NTSCInt(edQuantDa) And CLN__STD.NTSCInt(edSc1A.Text) <= CLN__STD.NTSCInt(edQuantA) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 128775260138628000, "La posizione del campo quantità non deve essere inclusa nella posizione del campo sconto 1 e viceversa."))
                    Return False
                End If
            End If
            If ckSconto2.Checked And ckQuant.Checked Then
                If CLN__STD.NTSCInt(edQuantDa.Text) >= CLN__STD.NTSCInt(edSc2Da) And CLN__STD.NTSCInt(edQuantDa.Text) <= CLN__STD.NTSCInt(edSc2A) Or
                   CLN__STD.NTSCInt(edQuantA.Text) >= CLN__STD.NTSCInt(edSc2Da) And CLN__STD.NTSCInt(edQuantA.Text) <= CLN__STD.NTSCInt(edSc2A) Or
                   CLN__STD.NTSCInt(edSc2Da.Text) >= CLN__STD.NTSCInt(edQuantDa) And CLN__STD.NTSCInt(edSc2Da.Text) <= CLN__STD.NTSCInt(edQuantA) Or
                   CLN__STD.NTSCInt(edSc2A.Text) >= CLN__STD.NTSCInt(edQuantDa) And CLN__STD.NTSCInt(edSc2A.Text) <= CLN__STD.NTSCInt(edQuantA) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 128775260149392000, "La posizione del campo quantità non deve essere inclusa nella posizione del campo sconto 2 e viceversa."))
                    Return False
                End If
            End If
            If ckSconto3.Checked And ckQuant.Checked Then
                If CLN__STD.NTSCInt(edQuantDa.Text) >= CLN__STD.NTSCInt(edSc3Da) And CLN__STD.NTSCInt(edQuantDa.Text) <= CLN__STD.NTSCInt(edSc3A) Or
                   CLN__STD.NTSCInt(edQuantA.Text) >= CLN__STD.NTSCInt(edSc3Da) And CLN__STD.NTSCInt(edQuantA.Text) <= CLN__STD.NTSCInt(edSc3A) Or
                   CLN__STD.NTSCInt(edSc3Da.Text) >= CLN__STD.NTSCInt(edQuantDa) And CLN__STD.NTSCInt(edSc3Da.Text) <= CLN__STD.NTSCInt(edQuantA) Or
                   CLN__STD.NTSCInt(edSc3A.Text) >= CLN__STD.NTSCInt(edQuantDa) And CLN__STD.NTSCInt(edSc3A.Text) <= CLN__STD.NTSCInt(edQuantA) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 128775260157504000, "La posizione del campo quantità non deve essere inclusa nella posizione del campo sconto 3 e viceversa."))
                    Return False
                End If
            End If
            If ckSconto4.Checked And ckQuant.Checked Then
                If CLN__STD.NTSCInt(edQuantDa.Text) >= CLN__STD.NTSCInt(edSc4Da) And CLN__STD.NTSCInt(edQuantDa.Text) <= CLN__STD.NTSCInt(edSc4A) Or
                   CLN__STD.NTSCInt(edQuantA.Text) >= CLN__STD.NTSCInt(edSc4Da) And CLN__STD.NTSCInt(edQuantA.Text) <= CLN__STD.NTSCInt(edSc4A) Or
                   CLN__STD.NTSCInt(edSc4Da.Text) >= CLN__STD.NTSCInt(edQuantDa) And CLN__STD.NTSCInt(edSc4Da.Text) <= CLN__STD.NTSCInt(edQuantA) Or
                   CLN__STD.NTSCInt(edSc4A.Text) >= CLN__STD.NTSCInt(edQuantDa) And CLN__STD.NTSCInt(edSc4A.Text) <= CLN__STD.NTSCInt(edQuantA) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 128775260165460000, "La posizione del campo quantità non deve essere inclusa nella posizione del campo sconto 4 e viceversa."))
                    Return False
                End If
            End If
            If ckSconto5.Checked And ckQuant.Checked Then
                If CLN__STD.NTSCInt(edQuantDa.Text) >= CLN__STD.NTSCInt(edSc5Da) And CLN__STD.NTSCInt(edQuantDa.Text) <= CLN__STD.NTSCInt(edSc5A) Or
                   CLN__STD.NTSCInt(edQuantA.Text) >= CLN__STD.NTSCInt(edSc5Da) And CLN__STD.NTSCInt(edQuantA.Text) <= CLN__STD.NTSCInt(edSc5A) Or
                   CLN__STD.NTSCInt(edSc5Da.Text) >= CLN__STD.NTSCInt(edQuantDa) And CLN__STD.NTSCInt(edSc5Da.Text) <= CLN__STD.NTSCInt(edQuantA) Or
                   CLN__STD.NTSCInt(edSc5A.Text) >= CLN__STD.NTSCInt(edQuantDa) And CLN__STD.NTSCInt(edSc5A.Text) <= CLN__STD.NTSCInt(edQuantA) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 128775260174664000, "La posizione del campo quantità non deve essere inclusa nella posizione del campo sconto 5 e viceversa."))
                    Return False
                End If
            End If
            If ckSconto6.Checked And ckQuant.Checked Then
                If CLN__STD.NTSCInt(edQuantDa.Text) >= CLN__STD.NTSCInt(edSc6Da) And CLN__STD.NTSCInt(edQuantDa.Text) <= CLN__STD.NTSCInt(edSc6A) Or
                   CLN__STD.NTSCInt(edQuantA.Text) >= CLN__STD.NTSCInt(edSc6Da) And CLN__STD.NTSCInt(edQuantA.Text) <= CLN__STD.NTSCInt(edSc6A) Or
                   CLN__STD.NTSCInt(edSc6Da.Text) >= CLN__STD.NTSCInt(edQuantDa) And CLN__STD.NTSCInt(edSc6Da.Text) <= CLN__STD.NTSCInt(edQuantA) Or
                   CLN__STD.NTSCInt(edSc6A.Text) >= CLN__STD.NTSCInt(edQuantDa) And CLN__STD.NTSCInt(edSc6A.Text) <= CLN__STD.NTSCInt(edQuantA) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 128775260183400000, "La posizione del campo quantità non deve essere inclusa nella posizione del campo sconto 6 e viceversa."))
                    Return False
                End If
            End If
            If ckDatcons.Checked And ckQuant.Checked Then
                If CLN__STD.NTSCInt(edQuantDa.Text) >= CLN__STD.NTSCInt(edDatconsDa) And CLN__STD.NTSCInt(edQuantDa.Text) <= CLN__STD.NTSCInt(edDatconsA) Or
                   CLN__STD.NTSCInt(edQuantA.Text) >= CLN__STD.NTSCInt(edDatconsDa) And CLN__STD.NTSCInt(edQuantA.Text) <= CLN__STD.NTSCInt(edDatconsA) Or
                   CLN__STD.NTSCInt(edDatconsDa.Text) >= CLN__STD.NTSCInt(edQuantDa) And CLN__STD.NTSCInt(edDatconsDa.Text) <= CLN__STD.NTSCInt(edQuantA) Or
                   CLN__STD.NTSCInt(edDatconsA.Text) >= CLN__STD.NTSCInt(edQuantDa) And CLN__STD.NTSCInt(edDatconsA.Text) <= CLN__STD.NTSCInt(edQuantA) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 129038029320052039, "La posizione del campo quantità non deve essere inclusa nella posizione del campo data consegna e viceversa."))
                    Return False
                End If
            End If

            ' Price against each discount and the delivery date. As in the delimited branch,
            ' discount ranges are not compared with each other or with the delivery date.
            If ckPrezzo.Checked And ckSconto1.Checked Then
                If CLN__STD.NTSCInt(edSc1Da.Text) >= CLN__STD.NTSCInt(edPreDa) And CLN__STD.NTSCInt(edSc1Da.Text) <= CLN__STD.NTSCInt(edPreA) Or
                   CLN__STD.NTSCInt(edSc1A.Text) >= CLN__STD.NTSCInt(edPreDa) And CLN__STD.NTSCInt(edSc1A.Text) <= CLN__STD.NTSCInt(edPreA) Or
                   CLN__STD.NTSCInt(edPreDa.Text) >= CLN__STD.NTSCInt(edSc1Da) And CLN__STD.NTSCInt(edPreDa.Text) <= CLN__STD.NTSCInt(edSc1A) Or
                   CLN__STD.NTSCInt(edPreA.Text) >= CLN__STD.NTSCInt(edSc1Da) And CLN__STD.NTSCInt(edPreA.Text) <= CLN__STD.NTSCInt(edSc1A) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 128775260192292000, "La posizione del campo sconto 1 non deve essere inclusa nella posizione del campo prezzo e viceversa."))
                    Return False
                End If
            End If
            If ckPrezzo.Checked And ckSconto2.Checked Then
                If CLN__STD.NTSCInt(edSc2Da.Text) >= CLN__STD.NTSCInt(edPreDa) And CLN__STD.NTSCInt(edSc2Da.Text) <= CLN__STD.NTSCInt(edPreA) Or
                   CLN__STD.NTSCInt(edSc2A.Text) >= CLN__STD.NTSCInt(edPreDa) And CLN__STD.NTSCInt(edSc2A.Text) <= CLN__STD.NTSCInt(edPreA) Or
                   CLN__STD.NTSCInt(edPreDa.Text) >= CLN__STD.NTSCInt(edSc2Da) And CLN__STD.NTSCInt(edPreDa.Text) <= CLN__STD.NTSCInt(edSc2A) Or
                   CLN__STD.NTSCInt(edPreA.Text) >= CLN__STD.NTSCInt(edSc2Da) And CLN__STD.NTSCInt(edPreA.Text) <= CLN__STD.NTSCInt(edSc2A) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 128775260201184000, "La posizione del campo sconto 2 non deve essere inclusa nella posizione del campo prezzo e viceversa."))
                    Return False
                End If
            End If
            If ckPrezzo.Checked And ckSconto3.Checked Then
                If CLN__STD.NTSCInt(edSc3Da.Text) >= CLN__STD.NTSCInt(edPreDa) And CLN__STD.NTSCInt(edSc3Da.Text) <= CLN__STD.NTSCInt(edPreA) Or
                   CLN__STD.NTSCInt(edSc3A.Text) >= CLN__STD.NTSCInt(edPreDa) And CLN__STD.NTSCInt(edSc3A.Text) <= CLN__STD.NTSCInt(edPreA) Or
                   CLN__STD.NTSCInt(edPreDa.Text) >= CLN__STD.NTSCInt(edSc3Da) And CLN__STD.NTSCInt(edPreDa.Text) <= CLN__STD.NTSCInt(edSc3A) Or
                   CLN__STD.NTSCInt(edPreA.Text) >= CLN__STD.NTSCInt(edSc3Da) And CLN__STD.NTSCInt(edPreA.Text) <= CLN__STD.NTSCInt(edSc3A) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 128775260210388000, "La posizione del campo sconto 3 non deve essere inclusa nella posizione del campo prezzo e viceversa."))
                    Return False
                End If
            End If
            If ckPrezzo.Checked And ckSconto4.Checked Then
                If CLN__STD.NTSCInt(edSc4Da.Text) >= CLN__STD.NTSCInt(edPreDa) And CLN__STD.NTSCInt(edSc4Da.Text) <= CLN__STD.NTSCInt(edPreA) Or
                   CLN__STD.NTSCInt(edSc4A.Text) >= CLN__STD.NTSCInt(edPreDa) And CLN__STD.NTSCInt(edSc4A.Text) <= CLN__STD.NTSCInt(edPreA) Or
                   CLN__STD.NTSCInt(edPreDa.Text) >= CLN__STD.NTSCInt(edSc4Da) And CLN__STD.NTSCInt(edPreDa.Text) <= CLN__STD.NTSCInt(edSc4A) Or
                   CLN__STD.NTSCInt(edPreA.Text) >= CLN__STD.NTSCInt(edSc4Da) And CLN__STD.NTSCInt(edPreA.Text) <= CLN__STD.NTSCInt(edSc4A) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 128775260259216000, "La posizione del campo sconto 4 non deve essere inclusa nella posizione del campo prezzo e viceversa."))
                    Return False
                End If
            End If
            If ckPrezzo.Checked And ckSconto5.Checked Then
                If CLN__STD.NTSCInt(edSc5Da.Text) >= CLN__STD.NTSCInt(edPreDa) And CLN__STD.NTSCInt(edSc5Da.Text) <= CLN__STD.NTSCInt(edPreA) Or
                   CLN__STD.NTSCInt(edSc5A.Text) >= CLN__STD.NTSCInt(edPreDa) And CLN__STD.NTSCInt(edSc5A.Text) <= CLN__STD.NTSCInt(edPreA) Or
                   CLN__STD.NTSCInt(edPreDa.Text) >= CLN__STD.NTSCInt(edSc5Da) And CLN__STD.NTSCInt(edPreDa.Text) <= CLN__STD.NTSCInt(edSc5A) Or
                   CLN__STD.NTSCInt(edPreA.Text) >= CLN__STD.NTSCInt(edSc5Da) And CLN__STD.NTSCInt(edPreA.Text) <= CLN__STD.NTSCInt(edSc5A) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 128775260223648000, "La posizione del campo sconto 5 non deve essere inclusa nella posizione del campo prezzo e viceversa."))
                    Return False
                End If
            End If
            If ckPrezzo.Checked And ckSconto6.Checked Then
                If CLN__STD.NTSCInt(edSc6Da.Text) >= CLN__STD.NTSCInt(edPreDa) And CLN__STD.NTSCInt(edSc6Da.Text) <= CLN__STD.NTSCInt(edPreA) Or
                   CLN__STD.NTSCInt(edSc6A.Text) >= CLN__STD.NTSCInt(edPreDa) And CLN__STD.NTSCInt(edSc6A.Text) <= CLN__STD.NTSCInt(edPreA) Or
                   CLN__STD.NTSCInt(edPreDa.Text) >= CLN__STD.NTSCInt(edSc6Da) And CLN__STD.NTSCInt(edPreDa.Text) <= CLN__STD.NTSCInt(edSc6A) Or
                   CLN__STD.NTSCInt(edPreA.Text) >= CLN__STD.NTSCInt(edSc6Da) And CLN__STD.NTSCInt(edPreA.Text) <= CLN__STD.NTSCInt(edSc6A) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 128775260249232000, "La posizione del campo sconto 6 non deve essere inclusa nella posizione del campo prezzo e viceversa."))
                    Return False
                End If
            End If
            ' The final fixed-layout check. Passing it means no enabled pair tested above
            ' overlaps.
            If ckPrezzo.Checked And ckDatcons.Checked Then
                If CLN__STD.NTSCInt(edDatconsDa.Text) >= CLN__STD.NTSCInt(edPreDa) And CLN__STD.NTSCInt(edDatconsDa.Text) <= CLN__STD.NTSCInt(edPreA) Or
                   CLN__STD.NTSCInt(edDatconsA.Text) >= CLN__STD.NTSCInt(edPreDa) And CLN__STD.NTSCInt(edDatconsA.Text) <= CLN__STD.NTSCInt(edPreA) Or
                   CLN__STD.NTSCInt(edPreDa.Text) >= CLN__STD.NTSCInt(edDatconsDa) And CLN__STD.NTSCInt(edPreDa.Text) <= CLN__STD.NTSCInt(edDatconsA) Or
                   CLN__STD.NTSCInt(edPreA.Text) >= CLN__STD.NTSCInt(edDatconsDa) And CLN__STD.NTSCInt(edPreA.Text) <= CLN__STD.NTSCInt(edDatconsA) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 129038030402922184, "La posizione del campo data consegna non deve essere inclusa nella posizione del campo prezzo e viceversa."))
                    Return False
                End If
            End If

        End If

        ' The import row checks run whenever an import file name is filled, whatever page is
        ' selected. iFld starts at zero so the count below reflects only import rows.
        iFld = 0
        If edNomeFileI.Text.Trim <> "" Then
            ' An empty filter returns every row, and "xx_posi" sorts them ascending. The numbering
            ' check below thus sees positions in order, whatever order the table holds them in.
            Row = oCleDocu.dttImport.Select("", "xx_posi")
            For i = 0 To Row.Length - 1
                ' The sorted positions must be exactly 1, 2, 3 and so on. For example, 1, 2, 4
                ' fails at the third row (4 ≠ 3), and 1, 2, 2 also fails there (2 ≠ 3), so gaps
                ' and duplicates are both rejected. A table that does not start at 1 fails at the
                ' first row.
                If NTSCInt(Row(i)("xx_posi")) <> i + 1 Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 129249492603606646, "Le righe di importazione non sono in progressione" & vbCrLf & "o contengono dei buchi nella numerazione della posizione."))
                    Return False
                End If
                ' Four row names count as a reference to the article. Every other name is ignored
                ' by this count.
                Select Case NTSCStr(Row(i)("xx_nomei"))
                    Case "art" : iFld += 1
                    Case "acf" : iFld += 1
                    Case "bar" : iFld += 1
                    Case "all" : iFld += 1
                End Select
            Next i
            ' An empty import table passes the numbering loop, because it never iterates, but
            ' stops here with no article reference.
            If iFld = 0 Then
                oApp.MsgBoxErr(oApp.Tr(Me, 129249492626420606, "Non sono stati messi riferimenti all'articolo in importazione." & vbCrLf & "Specificare una voce tra 'Articolo', 'Barcode' o 'Art. C/F'"))
                Return False
            End If
            ' Exactly one reference is allowed. For example, rows named "art" and "bar" together
            ' give iFld = 2 and are refused.
            If iFld > 1 Then
                oApp.MsgBoxErr(oApp.Tr(Me, 129249492644077986, "Presenti più riferimenti all'articolo in importazione. Specificare solo una voce tra 'Articolo', 'Barcode' o 'Art. C/F'"))
                Return False
            End If
        End If

        ' Export rows are validated whenever an export file name is filled. The counter is reset
        ' before this pass.
        If edNomeFileE.Text.Trim <> "" Then
            ' Sorted by "xx_pose" for the same reason as the import rows. The sorted array is also
            ' the order written into Export01.
            RowE = oCleDocu.dttExport.Select("", "xx_pose")
            iFld = 0
            For i = 0 To RowE.Length - 1
                ' Same gap-free rule as import: the n-th sorted row must have position n.
                If NTSCInt(RowE(i)("xx_pose")) <> i + 1 Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 129248848155938667, "Le righe di esportazione non sono in progressione" & vbCrLf & "o contengono dei buchi nella numerazione della posizione."))
                    Return False
                End If
                ' Only "art" counts for export, and there is no upper bound, so more than one
                ' "art" row is accepted.
                Select Case NTSCStr(RowE(i)("xx_nomee"))
                    Case "art" : iFld += 1
                End Select
            Next i
            ' At least one "art" row is required. An empty export table fails here.
            If iFld = 0 Then
                oApp.MsgBoxErr(oApp.Tr(Me, 129248846566971403, "Non sono stati messi riferimenti all'articolo in esportazione." & vbCrLf & "Specificare su una riga 'Articolo'"))
                Return False
            End If
        End If

        ' A last check done by another member of this form. If it returns False, nothing is
        ' written.
        If Not CheckSelection() Then Return False

        ' The wait cursor appears only once every check has passed, and the Finally block restores
        ' it.
        Me.Cursor = Cursors.WaitCursor

        ' Every write uses the same owner and key from oCleDocu, "." as the third argument and the
        ' same fixed trailing arguments. Only the setting name and value change. Ticked options
        ' are stored as "-1" and unticked ones as "0".
        oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermExecute", CStr(IIf(ckExecute.Checked, "-1", "0")), " ", "...", "...", "...")
        ' The command and silent flag are written only when execution is on. Turning execution off
        ' keeps whatever command and silent values were stored before.
        If ckExecute.Checked Then
            oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermCommand", lbCommand.Text, " ", "...", "...", "...")
            oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermSilent", CStr(IIf(ckSilent.Checked, "-1", "0")), " ", "...", "...", "...")
        End If
        ' The terminal file name is stored as typed, untrimmed, even though validation used Trim.
        oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermFileName", edNomeFile.Text, " ", "...", "...", "...")
        oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermDeleteAfter", CStr(IIf(ckDelFile.Checked, "-1", "0")), " ", "...", "...", "...")
        oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermIgnoreFirstRow", CStr(IIf(ckIgnore1rk.Checked, "-1", "0")), " ", "...", "...", "...")
        oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermShowLogErr", CStr(IIf(ckShowLog.Checked, "-1", "0")), " ", "...", "...", "...")
        ' "F" for fixed width, "S" for delimited. This is the same flag that chose the validation
        ' branch above.
        oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermFileType", CStr(IIf(opFixed.Checked, "F", "S")), " ", "...", "...", "...")
        ' The separator is written only for delimited files, so in fixed mode the previously
        ' stored separator stays.
        If opDelim.Checked Then
            oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermFieldSep", edSepField.Text, " ", "...", "...", "...")
        End If
        ' Already limited by validation to "," or ".".
        oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermDecimalSep", edDecSep.Text, " ", "...", "...", "...")
        ' The nested IIf stores "C" when opCodart is ticked, otherwise "B" when opBarcode is
        ' ticked, otherwise "A". IIf evaluates both branches, which does no harm with constant
        ' strings.
        oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermTipoArt", CStr(IIf(opCodart.Checked, "C", IIf(opBarcode.Checked, "B", "A"))), " ", "...", "...", "...")
        ' This runs after the previous write so that, when this option is ticked, "X" replaces the
        ' value just stored. Swapping the two lines would let the nested IIf result win.
        If opCodartBarcodeCodarfo.Checked Then oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermTipoArt", "X", " ", "...", "...", "...")

        ' Enable flags for each optional field. A reader of these settings can tell from them
        ' which positions or ranges apply.
        oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermPrezzi", CStr(IIf(ckPrezzo.Checked, "-1", "0")), " ", "...", "...", "...")
        oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermQuant", CStr(IIf(ckQuant.Checked, "-1", "0")), " ", "...", "...", "...")
        oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermDescr", CStr(IIf(ckDescrizione.Checked, "-1", "0")), " ", "...", "...", "...")
        oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermDesint", CStr(IIf(ckDesint.Checked, "-1", "0")), " ", "...", "...", "...")
        oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermScont1", CStr(IIf(ckSconto1.Checked, "-1", "0")), " ", "...", "...", "...")
        oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermScont2", CStr(IIf(ckSconto2.Checked, "-1", "0")), " ", "...", "...", "...")
        oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermScont3", CStr(IIf(ckSconto3.Checked, "-1", "0")), " ", "...", "...", "...")
        oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermScont4", CStr(IIf(ckSconto4.Checked, "-1", "0")), " ", "...", "...", "...")
        oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermScont5", CStr(IIf(ckSconto5.Checked, "-1", "0")), " ", "...", "...", "...")
        oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermScont6", CStr(IIf(ckSconto6.Checked, "-1", "0")), " ", "...", "...", "...")
        oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermDatcons", CStr(IIf(ckDatcons.Checked, "-1", "0")), " ", "...", "...", "...")

        ' Delimited layout: the column numbers are saved and every start/stop pair is written as
        ' "0". This way a range left from an earlier fixed-width setup is overwritten, not kept.
        If Not opFixed.Checked Then
            ' Positions are saved for every field, ticked or not. Disabled fields keep their typed
            ' values alongside a "0" enable flag.
            oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermCodartPos", edPosArt.Text, " ", "...", "...", "...")
            oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermDescrPos", edPosDescr.Text, " ", "...", "...", "...")
            oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermDesintPos", edPosDesint.Text, " ", "...", "...", "...")
            oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermQuantPos", edPosQua.Text, " ", "...", "...", "...")
            oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermPrezziPos", edPosPre.Text, " ", "...", "...", "...")
            oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermScont1Pos", edPosSc1.Text, " ", "...", "...", "...")
            oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermScont2Pos", edPosSc2.Text, " ", "...", "...", "...")
            oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermScont3Pos", edPosSc3.Text, " ", "...", "...", "...")
            oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermScont4Pos", edPosSc4.Text, " ", "...", "...", "...")
            oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermScont5Pos", edPosSc5.Text, " ", "...", "...", "...")
            oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermScont6Pos", edPosSc6.Text, " ", "...", "...", "...")
            oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermDatconsPos", edPosDatcons.Text, " ", "...", "...", "...")

            ' All start and stop values are zeroed in this branch, including the article range.
            oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermCodartStart", "0", " ", "...", "...", "...")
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
            ' Fixed layout mirrors the other branch: every column number is written as "0" and the
            ' ranges are saved below.
            oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermCodartPos", "0", " ", "...", "...", "...")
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

            ' Ranges are saved as typed for every field, enabled or not. Only the enabled ones
            ' were validated above.
            oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermCodartStart", edArtDa.Text, " ", "...", "...", "...")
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
            oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermScont3Start", edSc3Da.Text, " ", "...", "...", "...")
            oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermScont4Start", edSc4Da.Text, " ", "...", "...", "...")
            oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermScont5Start", edSc5Da.Text, " ", "...", "...", "...")
            oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermScont6Start", edSc6Da.Text, " ", "...", "...", "...")
            oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermScont1Stop", edSc1A.Text, " ", "...", "...", "...")
            oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermScont2Stop", edSc2A.Text, " ", "...", "...", "...")
            oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermScont3Stop", edSc3A.Text, " ", "...", "...", "...")
            oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermScont4Stop", edSc4A.Text, " ", "...", "...", "...")
            oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermScont5Stop", edSc5A.Text, " ", "...", "...", "...")
            oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermScont6Stop", edSc6A.Text, " ", "...", "...", "...")
            oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermDatconsStart", edDatconsDa.Text, " ", "...", "...", "...")
            oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermDatconsStop", edDatconsA.Text, " ", "...", "...", "...")
        End If

        ' The quantity divisor comes from its box only when quantity is enabled. Otherwise the
        ' constant "1" is stored, so a disabled field never keeps an old divisor.
        If ckQuant.Checked Then
            oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermDivQuant", edDivQuant.Text, " ", "...", "...", "...")
        Else
            oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermDivQuant", "1", " ", "...", "...", "...")
        End If
        ' The price divisor follows the same rule: the typed value when price is enabled, "1"
        ' otherwise.
        If ckPrezzo.Checked Then
            oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermDivPrezzi", edDivPrezzo.Text, " ", "...", "...", "...")
        Else
            oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermDivPrezzi", "1", " ", "...", "...", "...")
        End If

        ' Stored unconditionally, independent of the layout type and the field flags.
        oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermBarcodeConfez", CStr(IIf(ckBarcodeConfez.Checked, "-1", "0")), " ", "...", "...", "...")

        ' Each of the six discount divisors follows the quantity rule: the typed value when its
        ' discount is enabled, "1" otherwise.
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
        If ckSconto3.Checked Then
            oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermDivScont3", edDivSc3.Text, " ", "...", "...", "...")
        Else
            oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermDivScont3", "1", " ", "...", "...", "...")
        End If
        If ckSconto4.Checked Then
            oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermDivScont4", edDivSc4.Text, " ", "...", "...", "...")
        Else
            oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermDivScont4", "1", " ", "...", "...", "...")
        End If
        If ckSconto5.Checked Then
            oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermDivScont5", edDivSc5.Text, " ", "...", "...", "...")
        Else
            oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermDivScont5", "1", " ", "...", "...", "...")
        End If
        If ckSconto6.Checked Then
            oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermDivScont6", edDivSc6.Text, " ", "...", "...", "...")
        Else
            oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "TermDivScont6", "1", " ", "...", "...", "...")
        End If

        ' This repeats the condition under which Row was filled during validation, so Row is never
        ' Nothing when the loop below runs.
        If edNomeFileI.Text.Trim <> "" Then
            ' The header holds 20 values, each followed by "|": execute flag, command, silent
            ' flag, file name, delete flag, ignore-first-row flag, three option flags, log flag,
            ' layout letter, field separator, decimal separator, then the matrix triple, the size
            ' triple and the row-type flag. The layout letter is "S" when opDelimI is ticked and
            ' "F" otherwise.
            strRows = CStr(IIf(ckExecuteI.Checked, "-1", "0")) & "|" & lbCommandI.Text & "|" & CStr(IIf(ckSilentI.Checked, "-1", "0")) & "|" & edNomeFileI.Text & "|" & CStr(IIf(ckDelFileI.Checked, "-1", "0")) & "|" & CStr(IIf(ckIgnore1rkI.Checked, "-1", "0")) & "|" & _
                               CStr(IIf(ckPrezziI.Checked, "-1", "0")) & "|" & CStr(IIf(ckScontiI.Checked, "-1", "0")) & "|" & CStr(IIf(ckProvvI.Checked, "-1", "0")) & "|" & CStr(IIf(ckShowLogI.Checked, "-1", "0")) & "|" & CStr(IIf(opDelimI.Checked, "S", "F")) & "|" & _
                               edSepFieldI.Text & "|" & edDecSepI.Text & "|" & CStr(IIf(ckMatricI.Checked, "-1", "0")) & "|" & edMatricI.Text & "|" & edQtaMatrI.Text & "|" & _
                               CStr(IIf(ckTagliaI.Checked, "-1", "0")) & "|" & edTagliaI.Text & "|" & edQtaTagliaI.Text & "|" & CStr(IIf(ckTipoRigaI.Checked, "-1", "0")) & "|"
            ' Rows are joined with "$", and each row's four numbers with "-": name, position,
            ' length, divisor. For example, one row art at 1, length 13, divisor 0 appends
            ' "art-1-13-0" after the header's final "|". A second row appends "$" and then its own
            ' four values.
            For i = 0 To Row.Length - 1
                If i <> 0 Then strRows = strRows & "$"
                With Row(i)
                    ' Position, length and divisor go through NTSCInt and back to text, so they
                    ' are stored as integers whatever the cell holds. Only the name is kept as a
                    ' string.
                    strRows = strRows & NTSCStr(.Item("xx_nomei")) & "-" & CStr(NTSCInt(.Item("xx_posi"))) & "-" & CStr(NTSCInt(.Item("xx_luni"))) & "-" & CStr(NTSCInt(.Item("xx_divi")))
                End With
            Next i
        Else
            ' With no import file name the stored Import01 becomes empty, which clears any earlier
            ' import configuration.
            strRows = ""
        End If
        ' Import01 is written even when empty, so clearing the import file name on the form also
        ' clears it in storage.
        oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "Import01", strRows, " ", "...", "...", "...")

        If edNomeFileE.Text.Trim <> "" Then
            ' The export header holds 16 values, each followed by "|". It has no delete,
            ' ignore-first-row or decimal separator entries, but adds a layout flag, a row-type
            ' flag and the line-break option at the end. The layout letter again is "S" for
            ' delimited and "F" otherwise.
            strRows = CStr(IIf(ckExecuteE.Checked, "-1", "0")) & "|" & lbCommandE.Text & "|" & CStr(IIf(ckSilentE.Checked, "-1", "0")) & "|" & edNomeFileE.Text & "|" & CStr(IIf(ckGenTracciatoE.Checked, "-1", "0")) & "|" & CStr(IIf(ckShowLogE.Checked, "-1", "0")) & "|" & CStr(IIf(opDelimE.Checked, "S", "F")) & "|" & edSepFieldE.Text & "|" & _
                               CStr(IIf(ckMatricE.Checked, "-1", "0")) & "|" & edMatrE.Text & "|" & edQtaMatrE.Text & "|" & CStr(IIf(ckTagliaE.Checked, "-1", "0")) & "|" & edTagliaE.Text & "|" & edQtaTagliaE.Text & "|" & CStr(IIf(ckTipoRigaE.Checked, "-1", "0")) & "|" & CStr(IIf(ckRimuoviVbcrlf.Checked, "-1", "0")) & "|"
            ' Same row encoding as import, using the export columns: name, position, length and
            ' divisor joined by "-", rows separated by "$". The order follows the sort on
            ' "xx_pose" done during validation.
            For i = 0 To RowE.Length - 1
                If i <> 0 Then strRows = strRows & "$"
                With RowE(i)
                    strRows = strRows & NTSCStr(.Item("xx_nomee")) & "-" & CStr(NTSCInt(.Item("xx_pose"))) & "-" & CStr(NTSCInt(.Item("xx_lune"))) & "-" & CStr(NTSCInt(.Item("xx_dive")))
                End With
            Next i
        Else
            ' No export file name means an empty Export01, so a previous export configuration is
            ' cleared.
            strRows = ""
        End If
        oMenu.SaveSettingBus(oCleDocu.strTermPrgOwner, oCleDocu.strTermKey, ".", "Export01", strRows, " ", "...", "...", "...")
        ' Reached only after every write has succeeded. This is the only path that returns True.
        Return True

        Catch ex As Exception
            ' The exception, the form and the application's error info and log file are passed to
            ' the shared handler. Its returned text is kept only in a local and not used. With no
            ' Return in this block the method ends returning False.
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            ' Runs on every exit, including the early Return False paths that happen before the
            ' wait cursor was set. In those cases it just sets the default cursor again.
            Me.Cursor = Cursors.Default
        End Try
    End Function

End Class
