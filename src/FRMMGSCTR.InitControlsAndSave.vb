' Prepares and drives the edit form for a transport sheet record ("scheda di trasporto") whose
' columns come from the schetrasp source. InitControls sets the toolbar images, then gives each
' field a translated caption plus a length, format or lookup, and locks the code and destination
' fields. Bindcontrols removes any earlier bindings, maps every control to its column, and
' attaches the whole form to dcSctr in one call. Salva runs before leaving a changed record: it
' checks the record, asks the user, and then saves or restores through the oCleDocu object. Each
' method sends any exception to CLN__STD.GestError instead of letting it escape.
Imports System.Resources
Imports System.Windows.Forms
Imports BEMGDOCU
Imports BNMGDOCU
Imports BNXXFILT


Partial Public Class FRMMGSCTR

    Inherits FRM__CHIL

#Region " Metodi per la gestione degli eventi"

    ''' <summary>
    ''' Puts InitControlsBeginEndInit(Me, False) before all setup and InitControlsBeginEndInit(Me,
    ''' True) after it, so the closing call runs even when a step throws, because the outer Catch
    ''' logs the error and lets execution continue.
    ''' </summary>
    Overridable Sub InitControls()

        InitControlsBeginEndInit(Me, False)
        Try
            ' Has its own empty handler, so a failure while building image paths (for example from
            ' ChildImageDir) leaves the glyphs unset but does not stop the caption, length and
            ' lookup setup below.
            Try

                Me.tlbNuovo.GlyphPath = Me.oApp.ChildImageDir + "\new.gif"
                Me.tlbSalva.GlyphPath = Me.oApp.ChildImageDir + "\save.gif"
                Me.tlbCancella.GlyphPath = Me.oApp.ChildImageDir + "\delete.gif"
                Me.tlbRipristina.GlyphPath = Me.oApp.ChildImageDir + "\restore.gif"
                Me.tlbZoom.GlyphPath = Me.oApp.ChildImageDir + "\zoom.gif"
                Me.tlbGuida.GlyphPath = Me.oApp.ChildImageDir + "\help.gif"
                Me.tlbEsci.GlyphPath = Me.oApp.ChildImageDir + "\exit.gif"
            Catch ex As Exception
            End Try
            ' Tooltips are set after the glyph paths are assigned.
            Me.tlbMain.NTSSetToolTip()

            ' Each NTSSetParam call takes the menu, a caption translated by oApp.Tr from a numeric
            ' key with Italian fallback text, and a maximum length. For example, Partita IVA is
            ' capped at 11 characters and codice fiscale at 16.
            Me.edEt_commmail.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 128988634523922771, "E-mail"), 50)
            Me.edEt_commpi.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 128988634524079020, "Partita IVA"), 11)
            Me.edEt_commtel.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 128988634524391518, "Telefono"), 18)
            Me.edEt_commcf.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 128988634524704016, "Cod. fiscale"), 16)
            Me.edEt_commcitt.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 128988634525485261, "Citta/località"), 50)
            Me.edEt_commind.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 128988634525641510, "Indirizzo"), 70)
            ' NTSSetParamTabe is the lookup variant. The state fields of every party block pass
            ' the same table number and True flag, so changing one usually means changing all of
            ' them.
            Me.edEt_commstat.NTSSetParamTabe(Me.oMenu, Me.oApp.Tr(Me, 128988634526110257, "Cod. stato"), 264, True)
            Me.edEt_commcap.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 128988634526422755, "Cap"), 9)
            Me.edEt_commprov.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 128988634526579004, "Provincia"), 2)
            Me.edEt_commrs2.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 128988634526891502, "Rag. sociale"), 50)
            Me.edEt_commrs1.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 128988634527204000, "Rag. sociale"), 35)
            Me.edEt_commdest.NTSSetParamTabe(Me.oMenu, Me.oApp.Tr(Me, 128988634527516498, "Cod. destinazione"), 8)
            ' Ties the committente destination lookup to the code control next to it, so
            ' destinations are chosen for that subject's code. The caricatore, proprietario,
            ' loading and unloading blocks repeat this pairing.
            Me.edEt_commdest.CliePerDestdiv = Me.edEt_commcod
            Me.edEt_commcod.NTSSetParamTabe(Me.oMenu, Me.oApp.Tr(Me, 128988634527828996, "Cod. soggetto com."), 3)
            ' Combo boxes take only a caption, with no menu or length.
            Me.cbEt_commtipo.NTSSetParam(Me.oApp.Tr(Me, 128988634528141494, "Committente"))

            ' Caricatore block: same fields, lengths and lookups as the committente block. Keep
            ' the two in step when changing either.
            Me.edEt_carimail.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 128993997107477926, "E-mail"), 50)
            Me.edEt_caripi.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 128988634528297743, "Partita IVA"), 11)
            Me.edEt_caritel.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 128988634528610241, "Telefono"), 18)
            Me.edEt_caricf.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 128988634528922739, "Cod. fiscale"), 16)
            Me.edEt_caricitt.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 128988634529703984, "Citta/località"), 50)
            Me.edEt_cariind.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 128988634529860233, "Indirizzo"), 70)
            Me.edEt_caristat.NTSSetParamTabe(Me.oMenu, Me.oApp.Tr(Me, 128988634530328980, "Cod. stato"), 264, True)
            Me.edEt_caricap.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 128988634530641478, "Cap"), 9)
            Me.edEt_cariprov.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 128988634530797727, "Provincia"), 2)
            Me.edEt_carirs2.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 128988634531110225, "Rag. sociale"), 50)
            Me.edEt_carirs1.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 128988634531422723, "Rag. sociale"), 35)
            Me.edEt_caridest.NTSSetParamTabe(Me.oMenu, Me.oApp.Tr(Me, 128988634531735221, "Cod. destinazione"), 8)
            Me.edEt_caridest.CliePerDestdiv = Me.edEt_caricod
            Me.edEt_caricod.NTSSetParamTabe(Me.oMenu, Me.oApp.Tr(Me, 128988634532047719, "Cod. soggetto car."), 3)
            Me.cbEt_caritipo.NTSSetParam(Me.oApp.Tr(Me, 128988634532360217, "Caricatore"))

            ' Passes 0 instead of a real length, as the tipologia merce and istruzioni fields also
            ' do.
            Me.edEt_evendich.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 128988634532516466, "Eventuali dich."), 0)

            ' Proprietario block: third copy of the party layout, with the same lengths as above.
            Me.edEt_propmail.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 128988634532985213, "E-mail"), 50)
            Me.edEt_proppi.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 128988634533141462, "Partita IVA"), 11)
            Me.edEt_proptel.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 128988634533453960, "Telefono"), 18)
            Me.edEt_propcf.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 128988634533766458, "Cod. fiscale"), 16)
            Me.edEt_propcitt.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 128988634534547703, "Citta/località"), 50)
            Me.edEt_propind.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 128988634534703952, "Indirizzo"), 70)
            Me.edEt_propstat.NTSSetParamTabe(Me.oMenu, Me.oApp.Tr(Me, 128988634535172699, "Cod. stato"), 264, True)
            Me.edEt_propcap.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 128988634535485197, "Cap"), 9)
            Me.edEt_propprov.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 128988634535641446, "Provincia"), 2)
            Me.edEt_proprs2.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 128988634535953944, "Rag. sociale"), 50)
            Me.edEt_proprs1.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 128988634536578940, "Rag. sociale"), 35)
            Me.edEt_propdest.NTSSetParamTabe(Me.oMenu, Me.oApp.Tr(Me, 128988634536891438, "Cod. destinazione"), 8)
            Me.edEt_propdest.CliePerDestdiv = Me.edEt_propcod
            Me.edEt_propcod.NTSSetParamTabe(Me.oMenu, Me.oApp.Tr(Me, 128988634537203936, "Cod. soggetto pro."), 3)
            Me.cbEt_proptipo.NTSSetParam(Me.oApp.Tr(Me, 128988634537516434, "Proprietario"))

            ' The loading place has only address, state, destination and code fields: no e-mail,
            ' VAT, phone, fiscal code or company name. Its code control is edEt_lcconto.
            Me.edEt_lccitt.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 128988634537828932, "Citta/località"), 50)
            Me.edEt_lcind.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 128988634537985181, "Indirizzo"), 70)
            Me.edEt_lcstat.NTSSetParamTabe(Me.oMenu, Me.oApp.Tr(Me, 128988634538453928, "Cod. stato"), 264, True)
            Me.edEt_lccap.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 128988634538766426, "Cap"), 9)
            Me.edEt_lcprov.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 128988634538922675, "Provincia"), 2)
            Me.edEt_lcdest.NTSSetParamTabe(Me.oMenu, Me.oApp.Tr(Me, 128988634539391422, "Cod. destinazione"), 8)
            Me.edEt_lcdest.CliePerDestdiv = Me.edEt_lcconto
            Me.edEt_lcconto.NTSSetParamTabe(Me.oMenu, Me.oApp.Tr(Me, 128988634539703920, "Cod. carico"), 3)
            Me.cbEt_lctipo.NTSSetParam(Me.oApp.Tr(Me, 128988634540016418, "Luogo carico"))

            ' Weight and quantity take the application's quantity format, oApp.FormatQta, in place
            ' of a character length.
            Me.edEt_peso.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 128988634540328916, "Peso lordo"), Me.oApp.FormatQta)
            Me.edEt_quant.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 128988634540641414, "Quantità"), Me.oApp.FormatQta)
            Me.edEt_tipmerce.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 128988634540953912, "Tipologia merce"), 0)

            ' The date field gets a True flag rather than a length. It is also among the controls
            ' disabled below.
            Me.edXx_datcomp.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 128988634541578908, "Data comp."), True)
            Me.edEt_compilat.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 128988634541891406, "Nome/cogn. comp."), 50)
            Me.edEt_compcitt.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 128988634542047655, "Città comp."), 50)

            Me.edEt_istruz.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 128988634542516402, "Eventuali istr."), 0)

            ' Unloading place: mirrors the loading block, with edEt_lsconto as its code control.
            Me.edEt_lscitt.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 128988634543297647, "Citta/località"), 50)
            Me.edEt_lsind.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 128988634543453896, "Indirizzo"), 70)
            Me.edEt_lsstat.NTSSetParamTabe(Me.oMenu, Me.oApp.Tr(Me, 128988634543922643, "Cod. stato"), 264, True)
            Me.edEt_lscap.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 128988634544235141, "Cap"), 9)
            Me.edEt_lsprov.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 128988634544391390, "Provincia"), 2)
            Me.edEt_lsdest.NTSSetParamTabe(Me.oMenu, Me.oApp.Tr(Me, 128988634544860137, "Cod. destinazione"), 8)
            Me.edEt_lsdest.CliePerDestdiv = Me.edEt_lsconto
            Me.edEt_lsconto.NTSSetParamTabe(Me.oMenu, Me.oApp.Tr(Me, 128988634545172635, "Cod. scarico"), 3)
            Me.cbEt_lstipo.NTSSetParam(Me.oApp.Tr(Me, 128988634545485133, "Luogo scarico"))

            Me.edEt_vettalbo.NTSSetParam(Me.oMenu, Me.oApp.Tr(Me, 128988634545797631, "Iscr. albo autotrasp."), 50)
            Me.cbEt_vetttipo.NTSSetParam(Me.oApp.Tr(Me, 128988634546266378, "Vettore"))
            ' The carrier code uses lookup table 304, not the 264 used by the state fields.
            Me.edEt_vettcod.NTSSetParamTabe(Me.oMenu, Me.oApp.Tr(Me, 128988634546422627, "Codice vettore"), 304)

            ' Every code and destination field, plus the compilation date, is disabled after its
            ' setup. These controls stay bound in Bindcontrols, so they still show and carry
            ' record values even though the user cannot type in them.
            Me.edEt_vettcod.Enabled = False
            Me.edEt_commcod.Enabled = False
            Me.edEt_commdest.Enabled = False
            Me.edEt_caricod.Enabled = False
            Me.edEt_caridest.Enabled = False
            Me.edEt_propcod.Enabled = False
            Me.edEt_propdest.Enabled = False
            Me.edXx_datcomp.Enabled = False
            Me.edEt_lcconto.Enabled = False
            Me.edEt_lcdest.Enabled = False
            Me.edEt_lsconto.Enabled = False
            Me.edEt_lsdest.Enabled = False

            ' The script hook runs last, so it sees fully configured controls. It is inside the
            ' outer Try, so a script error is logged like any other.
            Me.NTSScriptExec("InitControls", Me, Nothing)

        Catch ex As Exception
            ' Logs the exception with the form as context. The returned method name is not used
            ' afterwards.
            Dim nomeMetodo As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try
        InitControlsBeginEndInit(Me, True)
    End Sub 'InitControls

    ''' <summary>
    ''' Clears existing bindings first, sets each control's NTSDbField as "table.column", then binds
    ''' the form to dcSctr in one call. Clearing first lets the method run again without leaving old
    ''' bindings behind.
    ''' </summary>
    Overridable Sub Bindcontrols()

        Try
            Me.NTSFormClearDataBinding(Me)

            Me.edEt_commmail.NTSDbField = "schetrasp.et_commmail"
            Me.edEt_commpi.NTSDbField = "schetrasp.et_commpi"
            Me.edEt_commtel.NTSDbField = "schetrasp.et_commtel"
            Me.edEt_commcf.NTSDbField = "schetrasp.et_commcf"
            ' Columns with the xx_ prefix go to display controls: here edXx_commstat, and lbXx_*
            ' labels in the other blocks. None of these is set up in InitControls.
            Me.edXx_commstat.NTSDbField = "schetrasp.xx_commstat"
            Me.edEt_commcitt.NTSDbField = "schetrasp.et_commcitt"
            Me.edEt_commind.NTSDbField = "schetrasp.et_commind"
            Me.edEt_commstat.NTSDbField = "schetrasp.et_commstat"
            Me.edEt_commcap.NTSDbField = "schetrasp.et_commcap"
            Me.edEt_commprov.NTSDbField = "schetrasp.et_commprov"
            Me.edEt_commrs2.NTSDbField = "schetrasp.et_commrs2"
            Me.edEt_commrs1.NTSDbField = "schetrasp.et_commrs1"
            Me.edEt_commdest.NTSDbField = "schetrasp.et_commdest"
            Me.edEt_commcod.NTSDbField = "schetrasp.et_commcod"
            Me.cbEt_commtipo.NTSDbField = "schetrasp.et_commtipo"

            Me.edEt_carimail.NTSDbField = "schetrasp.et_carimail"
            Me.edEt_caripi.NTSDbField = "schetrasp.et_caripi"
            Me.edEt_caritel.NTSDbField = "schetrasp.et_caritel"
            Me.edEt_caricf.NTSDbField = "schetrasp.et_caricf"
            ' The caricatore state label is bound next to the editable state code, as in the
            ' proprietario, loading and unloading blocks.
            Me.lbXx_caristat.NTSDbField = "schetrasp.xx_caristat"
            Me.edEt_caricitt.NTSDbField = "schetrasp.et_caricitt"
            Me.edEt_cariind.NTSDbField = "schetrasp.et_cariind"
            Me.edEt_caristat.NTSDbField = "schetrasp.et_caristat"
            Me.edEt_caricap.NTSDbField = "schetrasp.et_caricap"
            Me.edEt_cariprov.NTSDbField = "schetrasp.et_cariprov"
            Me.edEt_carirs2.NTSDbField = "schetrasp.et_carirs2"
            Me.edEt_carirs1.NTSDbField = "schetrasp.et_carirs1"
            Me.edEt_caridest.NTSDbField = "schetrasp.et_caridest"
            Me.edEt_caricod.NTSDbField = "schetrasp.et_caricod"
            Me.cbEt_caritipo.NTSDbField = "schetrasp.et_caritipo"

            Me.edEt_evendich.NTSDbField = "schetrasp.et_evendich"

            Me.edEt_propmail.NTSDbField = "schetrasp.et_propmail"
            Me.edEt_proppi.NTSDbField = "schetrasp.et_proppi"
            Me.edEt_proptel.NTSDbField = "schetrasp.et_proptel"
            Me.edEt_propcf.NTSDbField = "schetrasp.et_propcf"
            Me.lbXx_propstat.NTSDbField = "schetrasp.xx_propstat"
            Me.edEt_propcitt.NTSDbField = "schetrasp.et_propcitt"
            Me.edEt_propind.NTSDbField = "schetrasp.et_propind"
            Me.edEt_propstat.NTSDbField = "schetrasp.et_propstat"
            Me.edEt_propcap.NTSDbField = "schetrasp.et_propcap"
            Me.edEt_propprov.NTSDbField = "schetrasp.et_propprov"
            Me.edEt_proprs2.NTSDbField = "schetrasp.et_proprs2"
            Me.edEt_proprs1.NTSDbField = "schetrasp.et_proprs1"
            Me.edEt_propdest.NTSDbField = "schetrasp.et_propdest"
            Me.edEt_propcod.NTSDbField = "schetrasp.et_propcod"
            Me.cbEt_proptipo.NTSDbField = "schetrasp.et_proptipo"

            Me.lbXx_lcstat.NTSDbField = "schetrasp.xx_lcstat"
            Me.edEt_lccitt.NTSDbField = "schetrasp.et_lccitt"
            Me.edEt_lcind.NTSDbField = "schetrasp.et_lcind"
            Me.edEt_lcstat.NTSDbField = "schetrasp.et_lcstat"
            Me.edEt_lccap.NTSDbField = "schetrasp.et_lccap"
            Me.edEt_lcprov.NTSDbField = "schetrasp.et_lcprov"
            Me.edEt_lcdest.NTSDbField = "schetrasp.et_lcdest"
            Me.edEt_lcconto.NTSDbField = "schetrasp.et_lcconto"
            Me.cbEt_lctipo.NTSDbField = "schetrasp.et_lctipo"

            Me.edEt_peso.NTSDbField = "schetrasp.et_peso"
            Me.edEt_quant.NTSDbField = "schetrasp.et_quant"
            Me.edEt_tipmerce.NTSDbField = "schetrasp.et_tipmerce"

            ' The disabled date field is still bound, so its value comes from dcSctr rather than
            ' from user input.
            Me.edXx_datcomp.NTSDbField = "schetrasp.xx_datcomp"
            Me.edEt_compilat.NTSDbField = "schetrasp.et_compilat"
            Me.edEt_compcitt.NTSDbField = "schetrasp.et_compcitt"

            Me.edEt_istruz.NTSDbField = "schetrasp.et_istruz"

            Me.lbXx_lsstat.NTSDbField = "schetrasp.xx_lsstat"
            Me.edEt_lscitt.NTSDbField = "schetrasp.et_lscitt"
            Me.edEt_lsind.NTSDbField = "schetrasp.et_lsind"
            Me.edEt_lsstat.NTSDbField = "schetrasp.et_lsstat"
            Me.edEt_lscap.NTSDbField = "schetrasp.et_lscap"
            Me.edEt_lsprov.NTSDbField = "schetrasp.et_lsprov"
            Me.edEt_lsdest.NTSDbField = "schetrasp.et_lsdest"
            Me.edEt_lsconto.NTSDbField = "schetrasp.et_lsconto"
            Me.cbEt_lstipo.NTSDbField = "schetrasp.et_lstipo"
            ' xx_riferim has a label but no editable counterpart in InitControls.
            Me.lbXx_riferim.NTSDbField = "schetrasp.xx_riferim"

            Me.edEt_vettalbo.NTSDbField = "schetrasp.et_vettalbo"
            Me.cbEt_vetttipo.NTSDbField = "schetrasp.et_vetttipo"
            Me.edEt_vettcod.NTSDbField = "schetrasp.et_vettcod"
            ' Carrier code and its label are bound as a pair, like the state code/label pairs
            ' above.
            Me.lbXx_vettcod.NTSDbField = "schetrasp.xx_vettcod"

            ' Must come after every NTSDbField assignment, since this call builds the bindings
            ' from those field names.
            Me.NTSFormAddDataBinding(dcSctr, Me)

        Catch ex As Exception
            Dim nomeMetodo As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try
    End Sub 'Bindcontrols

    ''' <summary>
    ''' Returns True when there is nothing to save, when the save succeeds, or when the user picks
    ''' No and the record is restored. Returns False when the check fails, on Cancel, or when
    ''' SctrSalva fails. After a logged exception the function ends without a Return, so VB gives
    ''' the default False.
    ''' </summary>
    Overridable Function Salva() As Boolean

        Try

            Dim result As DialogResult
            ' Validates the control still being edited, so its pending value counts before
            ' SctrRecordIsChanged is read.
            Me.ValidaLastControl()

            If Me.oCleDocu.SctrRecordIsChanged Then
                ' When this check fails, the method stops before the prompt and the record stays
                ' unsaved and unrestored.
                If Not Me.GctlControllaOutNotEqual() Then
                    Return False
                End If
                ' Yes is the default button, so pressing Enter saves.
                result = Me.oApp.MsgBoxInfoYesNo_DefYes(Me.oApp.Tr(Me, 128171550313281250, "Salvare le modifiche apportate alla scheda di trasporto?"))
                If result = System.Windows.Forms.DialogResult.Cancel Then
                    Return False
                End If
                If result = System.Windows.Forms.DialogResult.Yes Then
                    ' If SctrSalva returns False, Salva returns False too, so the caller does not
                    ' go on as if the data were stored.
                    If Not Me.oCleDocu.SctrSalva(False) Then
                        Return False
                    End If
                End If
                If result = System.Windows.Forms.DialogResult.No Then
                    ' No throws away the edits by calling the restore toolbar handler directly,
                    ' with Nothing as sender and arguments. The method then returns True, so the
                    ' caller can continue.
                    Me.tlbRipristina_ItemClick(Nothing, Nothing)
                End If
            End If

            ' Also reached directly when the record has no changes, skipping the check and the
            ' prompt.
            Return True

        Catch ex As Exception
            ' After logging, control falls to End Function, and the result is False.
            Dim nomeMetodo As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try

    End Function

#End Region

End Class
