' Event code for the form that edits import and export layouts: it builds the field-choice tables,
' prepares the form on load and handles the buttons. On load the controls are initialised and the
' date-format label is built. On first activation the layout combo is filled, its selected value
' becomes oCleDocu.strTermKey, and CaricaMaschera loads the form for that key. OK, Aggiorna and
' Aggiungi call Salva first; OK closes only when Salva returns True. bOnLoading is set to True
' around combo and form reloads and reset in Finally blocks. Exceptions go to GestError.
Imports System.Windows.Forms
Imports System.Drawing
Imports System.IO
Imports SytaVan.CLN__STD
Imports SytaVan.CLN__SQL
Imports SytaVan.BEN__ENUM
Imports SytaVan.CLEBEAPP
Imports System.Threading.Thread
Imports SytaVan.CLE__MENU
Imports SytaVan.CLEME__UTIL

Partial Public Class FRMMGTERM
    Inherits FRM__CHIL

#Region " Dichiarazioni "

#End Region ' Dichiarazioni

#Region " Metodi "

  ''' <summary>
  ''' Fills two caller-supplied tables with a "cod" key column and a "val" label column: dttCmbI for
  ''' import fields and dttCmbE for export fields. The columns are added here, so a table that
  ''' already has a "cod" column throws DuplicateNameException. That exception is reported through
  ''' GestError and leaves the tables partly built.
  ''' </summary>
  Public Overridable Sub CaricaCombo(ByRef dttCmbI As DataTable, ByRef dttCmbE As DataTable)
    Try
      ' .....................................................  Campi import
      With dttCmbI
        .Columns.Add("cod", GetType(String))
        .Columns.Add("val", GetType(String))
        ' The first import row is the no-field choice, and its code is three spaces rather than an
        ' empty string.
        .Rows.Add(New Object() {"   ", "(Nessuno)"})
        .Rows.Add(New Object() {"art", "Articolo"})
        ' "acf", "bar" and the combined "all" entry exist only in the import list, along with the
        ' blank row.
        .Rows.Add(New Object() {"acf", "Art. C/F"})
        .Rows.Add(New Object() {"bar", "Barcode"})
        .Rows.Add(New Object() {"all", "Art. o Barcode o Art. C/F"})
        .Rows.Add(New Object() {"des", "Descrizione"})
        .Rows.Add(New Object() {"dei", "Desc. interna"})
        .Rows.Add(New Object() {"unm", "Unità di misura"})
        .Rows.Add(New Object() {"col", "Colli"})
        .Rows.Add(New Object() {"qta", "Quantità"})
        .Rows.Add(New Object() {"prz", "Prezzo"})
        .Rows.Add(New Object() {"sc1", "Sconto 1"})
        .Rows.Add(New Object() {"sc2", "Sconto 2"})
        .Rows.Add(New Object() {"sc3", "Sconto 3"})
        .Rows.Add(New Object() {"sc4", "Sconto 4"})
        .Rows.Add(New Object() {"sc5", "Sconto 5"})
        .Rows.Add(New Object() {"sc6", "Sconto 6"})
        .Rows.Add(New Object() {"pr1", "Perc. provvigioni 1"})
        .Rows.Add(New Object() {"pr2", "Perc. provvigioni 2"})
        .Rows.Add(New Object() {"ma1", "Magazzino 1"})
        .Rows.Add(New Object() {"ma2", "Magazzino 2"})
        .Rows.Add(New Object() {"not", "Note"})
        .Rows.Add(New Object() {"cau", "Causale"})
        .Rows.Add(New Object() {"cnp", "Contropartita"})
        .Rows.Add(New Object() {"iva", "Codice iva"})
        .Rows.Add(New Object() {"str", "Stampa riga"})
        .Rows.Add(New Object() {"com", "Commessa"})
        .Rows.Add(New Object() {"lot", "Lotto"})
        .Rows.Add(New Object() {"cda", "Centro di CA"})
        .Rows.Add(New Object() {"cca", "Conto contropartita CA"})
        .Rows.Add(New Object() {"mi1", "Misura 1"})
        .Rows.Add(New Object() {"mi2", "Misura 2"})
        .Rows.Add(New Object() {"mi3", "Misura 3"})
        .Rows.Add(New Object() {"fas", "Fase"})
        .Rows.Add(New Object() {"ubi", "Ubicazione"})
        .Rows.Add(New Object() {"prn", "Prezzo netto"})
        .Rows.Add(New Object() {"pro", "Promozione"})
        .Rows.Add(New Object() {"dic", "Data inizio competenza"})
        .Rows.Add(New Object() {"dif", "Data fine competenza"})
        ' Three extra rows are appended after "dif" only when the calling program name is exactly
        ' "BNORGSOR".
        If oCallParams.strNomProg = "BNORGSOR" Then
          .Rows.Add(New Object() {"dtc", "Data consegna"})
          .Rows.Add(New Object() {"con", "Confermato"})
          .Rows.Add(New Object() {"ril", "Rilasciato"})
        End If
      End With
      ' .....................................................  Campi export
      With dttCmbE
        ' The export list matches the import list minus the blank, "acf", "bar" and "all" rows, in
        ' the same order from "art" to "dif".
        .Columns.Add("cod", GetType(String))
        .Columns.Add("val", GetType(String))
        .Rows.Add(New Object() {"art", "Articolo"})
        .Rows.Add(New Object() {"des", "Descrizione"})
        .Rows.Add(New Object() {"dei", "Desc. interna"})
        .Rows.Add(New Object() {"unm", "Unità di misura"})
        .Rows.Add(New Object() {"col", "Colli"})
        .Rows.Add(New Object() {"qta", "Quantità"})
        .Rows.Add(New Object() {"prz", "Prezzo"})
        .Rows.Add(New Object() {"sc1", "Sconto 1"})
        .Rows.Add(New Object() {"sc2", "Sconto 2"})
        .Rows.Add(New Object() {"sc3", "Sconto 3"})
        .Rows.Add(New Object() {"sc4", "Sconto 4"})
        .Rows.Add(New Object() {"sc5", "Sconto 5"})
        .Rows.Add(New Object() {"sc6", "Sconto 6"})
        .Rows.Add(New Object() {"pr1", "Perc. provvigioni 1"})
        .Rows.Add(New Object() {"pr2", "Perc. provvigioni 2"})
        .Rows.Add(New Object() {"ma1", "Magazzino 1"})
        .Rows.Add(New Object() {"ma2", "Magazzino 2"})
        .Rows.Add(New Object() {"not", "Note"})
        .Rows.Add(New Object() {"cau", "Causale"})
        .Rows.Add(New Object() {"cnp", "Contropartita"})
        .Rows.Add(New Object() {"iva", "Codice iva"})
        .Rows.Add(New Object() {"str", "Stampa riga"})
        .Rows.Add(New Object() {"com", "Commessa"})
        .Rows.Add(New Object() {"lot", "Lotto"})
        .Rows.Add(New Object() {"cda", "Centro di CA"})
        .Rows.Add(New Object() {"cca", "Conto contropartita CA"})
        .Rows.Add(New Object() {"mi1", "Misura 1"})
        .Rows.Add(New Object() {"mi2", "Misura 2"})
        .Rows.Add(New Object() {"mi3", "Misura 3"})
        .Rows.Add(New Object() {"fas", "Fase"})
        .Rows.Add(New Object() {"ubi", "Ubicazione"})
        .Rows.Add(New Object() {"prn", "Prezzo netto"})
        .Rows.Add(New Object() {"pro", "Promozione"})
        .Rows.Add(New Object() {"dic", "Data inizio competenza"})
        .Rows.Add(New Object() {"dif", "Data fine competenza"})
        ' This uses the same condition as the import list, so both lists either both have these
        ' three rows or both lack them.
        If oCallParams.strNomProg = "BNORGSOR" Then
          .Rows.Add(New Object() {"dtc", "Data consegna"})
          .Rows.Add(New Object() {"con", "Confermato"})
          .Rows.Add(New Object() {"ril", "Rilasciato"})
        End If
      End With
    Catch ex As Exception
      ' If any row fails, the rows added before it remain in the table.
      GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile)
    End Try
  End Sub
    ''' <summary>
    ''' Runs in this order: initialise controls, show the first tab page, build the date-format
    ''' label, and finally apply control enabling and colours through GctlSetRoules.
    ''' </summary>
    Public Overridable Sub FRMMGTERM_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strSep As String
        Try
            ' .....................................................  Inizializzazione controlli maschera
            Me.InitControls()
            ' .....................................................  Inizializzazione tab 
            Me.tcImport.SelectedTabPageIndex = 0

            ' ......................................................  Separatore di data
            strSep = CurrentThread.CurrentCulture.DateTimeFormat.DateSeparator
            ' The separator comes from the current thread culture and is inserted into the default
            ' text passed to oApp.Tr. For example, with "/" the label reads "Formati:
            ' gg|/|mm|/|aa" on the first line and "gg|/|mm|/|aaaa" on the second. With "." the
            ' slashes become dots.
            Me.lbSeparatoriDate.Text = oApp.Tr(Me, _
                                               130086830881148175, _
                                               "Formati: gg|" & strSep & "|mm|" & strSep & "|aa" & _
                                               ControlChars.NewLine & _
                                               "gg|" & strSep & "|mm|" & strSep & "|aaaa")

            ' .....................................................  Abilitazione e colori dei controlli
            GctlSetRoules()
        Catch ex As Exception
            GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile)
        End Try
  End Sub
  ''' <summary>
  ''' bOnLoading stays True while the layout combo and the form are reloaded. CaricaComboLayout("")
  ''' must run before cbImpostaFile.SelectedValue is read, because that value becomes
  ''' oCleDocu.strTermKey, which CaricaMaschera then uses.
  ''' </summary>
  Public Overridable Sub FRMMGTERM_ActivatedFirst(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ActivatedFirst
    Try
      '------------------------------------------------------------------------
      bOnLoading = True
      '------------------------------------------------------------------------
            Me.CaricaComboLayout("")
            '------------------------------------------------------------------------
            oCleDocu.strTermKey = Me.cbImpostaFile.SelectedValue
            Me.CaricaMaschera()
    Catch ex As Exception
      GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile)
    Finally
      ' Runs even when loading throws, so the cursor and the bOnLoading flag are always restored.
      Cursor = Cursors.Default
      bOnLoading = False
    End Try
  End Sub
  ''' <summary>
  ''' If Salva returns False the method exits before Close, so the form stays open with the user's
  ''' edits.
  ''' </summary>
  Public Overridable Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
    Try
      ' ...................................................................................  Aggiornamenti DB
      If Not Salva() Then Exit Sub
      ' ...................................................................................  Chiusura
      Me.Close()
    Catch ex As Exception
      GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile)
    Finally
      Cursor = Cursors.Default
    End Try
  End Sub
  ''' <summary>
  ''' Closes without calling Salva.
  ''' </summary>
  Public Overridable Sub cmdAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnnulla.Click
    Try
      Me.Close()
    Catch ex As Exception
      GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile)
    End Try
  End Sub
  ''' <summary>
  ''' Picks the executable for the first command label, starting in oApp.CmbDir. The ShowDialog
  ''' result is ignored.
  ''' </summary>
  Public Overridable Sub cmdCommand_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCommand.Click
    Dim RecFilOrd As NTSOpenFileDialog
    Try
      RecFilOrd = New NTSOpenFileDialog

            With RecFilOrd
                .Multiselect = False
                .ShowHelp = False
                .Title = oApp.Tr(Me, 129247728571380702, "File da eseguire")
                .DefaultExt = "EXE"
                .Filter = "Applicazioni (*.exe)|*.exe|Tutti i file (*.*)|*.*"
                .InitialDirectory = oApp.CmbDir
                ' FileName is cleared before the dialog opens, and the label is written only when
                ' a name comes back, so the previous path is kept otherwise.
                .FileName = ""
                .oMenu=Me.oMenu
                .ShowDialog()
                If .FileName <> "" Then
                    Me.lbCommand.Text = .FileName
                End If
            End With
        Catch ex As Exception
            GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile)
        End Try
  End Sub
  ''' <summary>
  ''' Picks a text data file starting in oApp.AscDir and writes its path into edNomeFile. Like the
  ''' other pickers, it changes the box only when a name is returned.
  ''' </summary>
  Public Overridable Sub cmdNomeFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNomeFile.Click
    Dim RecFilOrd As NTSOpenFileDialog
    Try
      RecFilOrd = New NTSOpenFileDialog
            With RecFilOrd
                .Multiselect = False
                .ShowHelp = False
                .Title = oApp.Tr(Me, 129247728792619332, "File da acquisire")
                .DefaultExt = "TXT"
                .Filter = "File di testo (*.txt)|*.txt|Tutti i file (*.*)|*.*"
                .InitialDirectory = oApp.AscDir
                .FileName = ""
                .oMenu=Me.oMenu
                .ShowDialog()
                If .FileName <> "" Then
                    Me.edNomeFile.Text = .FileName
                End If
            End With
        Catch ex As Exception
            GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile)
        End Try
  End Sub
  ''' <summary>
  ''' Import-section version of the executable picker; the chosen path goes to lbCommandI.
  ''' </summary>
  Public Overridable Sub cmdCommandI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCommandI.Click
    Dim RecFilOrd As NTSOpenFileDialog
    Try
      RecFilOrd = New NTSOpenFileDialog

            With RecFilOrd
                .Multiselect = False
                .ShowHelp = False
                .Title = oApp.Tr(Me, 129247728615152646, "File da eseguire")
                .DefaultExt = "EXE"
                .Filter = "Applicazioni (*.exe)|*.exe|Tutti i file (*.*)|*.*"
                .InitialDirectory = oApp.CmbDir
                .FileName = ""
                .oMenu=Me.oMenu
                .ShowDialog()
                If .FileName <> "" Then
                    Me.lbCommandI.Text = .FileName
                End If
            End With
        Catch ex As Exception
            GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile)

        End Try
  End Sub
  ''' <summary>
  ''' Import-section version of the data-file picker; the chosen path goes to edNomeFileI.
  ''' </summary>
  Public Overridable Sub cmdNomeFileI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNomeFileI.Click
    Dim RecFilOrd As NTSOpenFileDialog
    Try
      RecFilOrd = New NTSOpenFileDialog
            With RecFilOrd
                .Multiselect = False
                .ShowHelp = False
                .Title = oApp.Tr(Me, 129247729439682852, "File da acquisire")
                .DefaultExt = "TXT"
                .Filter = "File di testo (*.txt)|*.txt|Tutti i file (*.*)|*.*"
                .InitialDirectory = oApp.AscDir
                .FileName = ""
                .oMenu=Me.oMenu
                .ShowDialog()
                If .FileName <> "" Then


                    Me.edNomeFileI.Text = .FileName
                End If
            End With
        Catch ex As Exception
            GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile)

        End Try
  End Sub
  Public Overridable Sub cmdCancellaI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancellaI.Click
    Try
      ' Runs only when the import grid has a current row. DataRow.Delete marks that row Deleted in
      ' its table, or removes it outright if it was added and never accepted, and writes nothing
      ' to the database itself.
      If Me.grvImport.NTSGetCurrentDataRow() IsNot Nothing Then Me.grvImport.NTSGetCurrentDataRow().Delete()
    Catch ex As Exception
      GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile)
    End Try
  End Sub
  ''' <summary>
  ''' Export-section version of the executable picker; the chosen path goes to lbCommandE.
  ''' </summary>
  Public Overridable Sub cmdCommandE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCommandE.Click
    Dim RecFilOrd As NTSOpenFileDialog
    Try
      RecFilOrd = New NTSOpenFileDialog
            With RecFilOrd
                .Multiselect = False
                .ShowHelp = False
                .Title = oApp.Tr(Me, 128571255124531250, "File da eseguire")
                .DefaultExt = "EXE"
                .Filter = "Applicazioni (*.exe)|*.exe|Tutti i file (*.*)|*.*"
                .InitialDirectory = oApp.CmbDir
                .FileName = ""
                .oMenu=Me.oMenu
                .ShowDialog()
                If .FileName <> "" Then
                    Me.lbCommandE.Text = .FileName
                End If
            End With
        Catch ex As Exception
            GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile)

        End Try
  End Sub
  ''' <summary>
  ''' Export-section version of the data-file picker; the chosen path goes to edNomeFileE.
  ''' </summary>
  Public Overridable Sub cmdNomeFileE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNomeFileE.Click
    Dim RecFilOrd As NTSOpenFileDialog
    Try
      RecFilOrd = New NTSOpenFileDialog
            With RecFilOrd
                .Multiselect = False
                .ShowHelp = False
                .Title = oApp.Tr(Me, 130086829084741925, "File da acquisire")
                .DefaultExt = "TXT"
                .Filter = "File di testo (*.txt)|*.txt|Tutti i file (*.*)|*.*"
                .InitialDirectory = oApp.AscDir
                .FileName = ""
                .oMenu=Me.oMenu
                .ShowDialog()
                If .FileName <> "" Then
                    Me.edNomeFileE.Text = .FileName
                End If
            End With
        Catch ex As Exception
            GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile)

        End Try
  End Sub

  Public Overridable Sub cmdCancellaE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancellaE.Click
    Try
      ' Same null check and Delete as the import grid, applied to the current row of the export
      ' grid.
      If Me.grvExport.NTSGetCurrentDataRow() IsNot Nothing Then Me.grvExport.NTSGetCurrentDataRow().Delete()
    Catch ex As Exception
      GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile)
    End Try
  End Sub
  ''' <summary>
  ''' Saves the current layout first and stops if that fails. It then keeps prompting for a new
  ''' layout name until one passes every check or the user enters nothing. strErrors holds the typed
  ''' name, not error text.
  ''' </summary>
  Public Overridable Sub cmdAggiungi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAggiungi.Click
    Dim strErrors As String = ""
    Try
      '--------------------------------------------------------------------------------
      If Not Salva() Then Exit Sub
      '--------------------------------------------------------------------------------
      Do
        strErrors = oApp.InputBoxNew(oApp.Tr(Me, 130438354805533977, _
                                                 "Indicare il nome del nuovo layout (senza spazi)" & ControlChars.NewLine & _
                                                 "(max 10 caratteri compresi fra A-Z, a-z, 0-9):" & ControlChars.NewLine), "")
        ' An empty or all-blank answer ends the command with no new layout.
        If strErrors.Trim = "" Then Exit Sub
        ' The length is tested on the untrimmed input, so 11 characters are rejected.
        If strErrors.Length > 10 Then
          oApp.MsgBoxInfo(oApp.Tr(Me, 130438357996758353, "Attenzione!" & ControlChars.NewLine & _
                                  "Il nome del nuovo layout non deve superare i 10 caratteri."))
          Continue Do
        End If
        ' Asc 32 is the space character. The character-range check below would also reject a
        ' space, but this check runs first so the user sees the specific message.
        For intPos As Integer = 1 To strErrors.Length
          If Asc(Mid$(strErrors, intPos, 1)) = 32 Then
            oApp.MsgBoxInfo(oApp.Tr(Me, 130438389974528425, "Attenzione!" & ControlChars.NewLine & _
                                    "Il nome del nuovo layout NON può contenere spazi."))
            ' Inside the For loop, Continue Do leaves the For loop and goes back to the prompt.
            Continue Do
          End If
        Next
        For intPos As Integer = 1 To strErrors.Length
          ' Each character must be an ASCII capital letter (65–90), small letter (97–122) or digit
          ' (48–57). For example, "Mag_01" fails at "_" (Asc 95).
          If Not (Asc(Mid$(strErrors, intPos, 1)) >= 65 And Asc(Mid$(strErrors, intPos, 1)) <= 90) And _
            Not (Asc(Mid$(strErrors, intPos, 1)) >= 97 And Asc(Mid$(strErrors, intPos, 1)) <= 122) And _
            Not (Asc(Mid$(strErrors, intPos, 1)) >= 48 And Asc(Mid$(strErrors, intPos, 1)) <= 57) Then
            oApp.MsgBoxInfo(oApp.Tr(Me, 130438361590900688, "Attenzione!" & ControlChars.NewLine & _
                                    "Il nome del nuovo layout può contenere SOLO caratteri compresi fra:" & _
                                    ControlChars.NewLine & " . A - Z" & ControlChars.NewLine & " . a - z" & _
                                    ControlChars.NewLine & " . 0 - 9"))
            Continue Do
          End If
        Next
        ' The prefix is added after validation, so the 10-character limit applies only to the
        ' user's part. For example, "Mag01" becomes "Terminale_Mag01".
        strErrors = "Terminale" & "_" & strErrors
        ' Checks the prefixed name for the current program; a duplicate brings back the prompt.
        If oCleDocu.ImpostazioneFileGiaEsistente(oCallParams.strNomProg, strErrors) Then
          oApp.MsgBoxInfo(oApp.Tr(Me, 130438366359074360, "Attenzione!" & ControlChars.NewLine & _
                                  "Esiste già un layout file con questo nome." & ControlChars.NewLine & "Ripetere."))
          Continue Do
        End If
        '------------------------------------------------------------------------
        bOnLoading = True
        '------------------------------------------------------------------------
        Me.oCleDocu.strTermKey = strErrors
        ' The new key is set in oCleDocu.strTermKey before the combo and the form are reloaded,
        ' and both reloads run with bOnLoading True.
        Me.CaricaComboLayout(strErrors)
        Me.CaricaMaschera()
        '------------------------------------------------------------------------
        bOnLoading = False
        '------------------------------------------------------------------------
        Me.cbImpostaFile.SelectedValue = strErrors
        ' cbImpostaFile.SelectedValue is assigned after bOnLoading has been set back to False.
        ' Exit Do ends the loop once the layout has been created.
        Exit Do
      Loop
    Catch ex As Exception
      ' The Finally block then resets bOnLoading, as it does on every other exit, including the
      ' Exit Sub paths.
      GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile)
      Exit Sub
    Finally
      '----------------------------------------------------------------------------
      bOnLoading = False
      '----------------------------------------------------------------------------
    End Try
  End Sub
  ''' <summary>
  ''' Saves without closing the form; the result of Salva is not checked.
  ''' </summary>
  Public Overridable Sub cmdAggiorna_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAggiorna.Click
    Try
      Salva()
    Catch ex As Exception
      GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile)
    End Try
  End Sub
#End Region

End Class
