' Handles the toolbar and field events of a form that edits rows of the SCHETRASP table in dsSctr,
' working through the binding source dcSctr and the oCleDocu object. The new, save and exit
' commands first call Salva and stop if it returns False. Delete and restore change the data
' through oCleDocu and then rebuild the control bindings when needed. The combo box handlers copy
' the selected value into the current row unless bOnLoading is set. SetStato shows or hides the
' editing panels, and errors in most handlers are passed to GestError instead of propagating.
Imports SytaVan.CLN__STD
Imports System.Data.SqlClient
Imports SytaVan.CLE__CLDP

Partial Public Class FRMMGSCTR
  Inherits SytaVan.FRM__CHIL

#Region " Dichiarazione variabili "
  ''' <summary>
  ''' While True, the SelectedIndexChanged handlers of the combo boxes return at once, so combo
  ''' values set during loading are not written back into the row.
  ''' </summary>
  Public bOnLoading As Boolean = False
  ''' <summary>
  ''' Its Position selects the SCHETRASP row that the combo handlers write to and the row that
  ''' delete and restore act on.
  ''' </summary>
  Public dcSctr As New BindingSource
  Public dttDitta As New DataTable
#End Region

  'Richiesto da Progettazione Windows Form

  <System.Diagnostics.DebuggerNonUserCode()> _
  Public Sub New()
  End Sub

  'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    ' When disposing is False the designer components are not touched, and only the base class
    ' cleanup runs.
    If disposing AndAlso components IsNot Nothing Then
      components.Dispose()
    End If
    MyBase.Dispose(disposing)
  End Sub

#Region " Gestione Toolbar "

  Public Overridable Sub tlbNuovo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbNuovo.ItemClick
    Try

      ' Pending work goes through Salva first; if it returns False, no new record is created.
      If Not Salva() Then Exit Sub
      ' A new record is created only when the table is empty; with any row already loaded the
      ' click does nothing.
      If dsSctr.Tables("SCHETRASP").Rows.Count > 0 Then
        Exit Sub
      End If
      oCleDocu.SctrNuovo()


      ' Moves the binding to the last position, where the row just added is expected, so the
      ' controls show it.
      dcSctr.MoveLast()

      SetStato(1)

      ' Runs after SetStato(1) has made the panels visible, so the defaults are applied to
      ' controls that are already shown.
      GctlApplicaDefaultValue(False)

    Catch ex As Exception
      GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    End Try
  End Sub

  Public Overridable Sub tlbSalva_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbSalva.ItemClick
    Try

      If Not Salva() Then Exit Sub

    Catch ex As Exception
      GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    End Try
  End Sub

  Public Overridable Sub tlbCancella_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbCancella.ItemClick
    Dim bWasItAlone As Boolean = False
    Try

      ' With no rows there is nothing to delete and no question is asked.
      If dsSctr.Tables("SCHETRASP").Rows.Count = 0 Then Exit Sub

      If oApp.MsgBoxInfoYesNo_DefYes(oApp.Tr(Me, 128171550430781250, "Cancellare la scheda di trasporto?")) <> Windows.Forms.DialogResult.Yes Then Exit Sub


      ' If the only row is removed, the bound controls would point at an empty list, so the
      ' bindings are dropped first and added back after the save. With two or more rows, the
      ' binding source simply moves to another row.
      If dsSctr.Tables("SCHETRASP").Rows.Count = 1 Then
        bWasItAlone = True
        NTSFormClearDataBinding(Me)
      End If
      dcSctr.RemoveAt(dcSctr.Position)
      ' Passing True to SctrSalva stores the removal made through dcSctr.
      oCleDocu.SctrSalva(True)

      If bWasItAlone Then
        NTSFormAddDataBinding(dcSctr, Me)
        bWasItAlone = False
        ' No row is left to edit, so the panels are hidden.
        SetStato(0)
      End If

    Catch ex As Exception
      ' Puts the bindings back so that a failed delete does not leave the form unbound.
      If bWasItAlone Then NTSFormAddDataBinding(dcSctr, Me)
      GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    End Try
  End Sub

  Public Overridable Sub tlbRipristina_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbRipristina.ItemClick

    Dim bWasItAlone As Boolean = False
    Try

      ValidaLastControl()
      ' A Nothing sender skips the confirmation, so code can call this handler directly to restore
      ' without asking.
      If Not sender Is Nothing Then
        If oApp.MsgBoxInfoYesNo_DefYes(oApp.Tr(Me, 128171550517812500, "Ripristinare le modifiche apportate alla scheda di trasporto?")) <> Windows.Forms.DialogResult.Yes Then Exit Sub
      End If

      ' Only a sole row in the Added state, which has never been saved, gets the unbind and rebind
      ' treatment; a modified existing row keeps its bindings.
      If dsSctr.Tables("SCHETRASP").Rows.Count = 1 AndAlso dsSctr.Tables("SCHETRASP").Rows(0).RowState = DataRowState.Added Then
        bWasItAlone = True
        NTSFormClearDataBinding(Me)
      End If

      ' The current position and the filter are passed along, so the restore works on the row the
      ' user is viewing.
      oCleDocu.SctrRipristina(dcSctr.Position, dcSctr.Filter)
      If bWasItAlone Then
        NTSFormAddDataBinding(dcSctr, Me)
        bWasItAlone = False
        SetStato(0)
      End If

    Catch ex As Exception
      ' Rebinds on failure, as the delete handler does.
      If bWasItAlone Then NTSFormAddDataBinding(dcSctr, Me)
      GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    End Try
  End Sub

  Public Overridable Sub tlbZoom_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbZoom.ItemClick
    Dim oCLE As New CLE__PATB
    Dim oCtl As Control = NTSFindControlForZoom()

    Try
      NTSCallStandardZoom()
    Catch ex As Exception
      GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    End Try

  End Sub

  Public Overridable Sub tlbGuida_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbGuida.ItemClick
    ' SendWait sends F1 to the active window and waits until it is processed, which opens help as
    ' if the key had been pressed.
    SendKeys.SendWait("{F1}") ' Richiamo la guida
  End Sub

  Public Overridable Sub tlbEsci_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbEsci.ItemClick
    Try

      ' The form closes only when Salva returns True, so a failed save keeps it open.
      If Not Salva() Then Exit Sub
      Me.Close()

    Catch ex As Exception
      GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    End Try
  End Sub
#End Region


  Public Overridable Sub cbEt_commtipo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbEt_commtipo.SelectedIndexChanged
    Try
      If bOnLoading Then Exit Sub
      ' Writes into the row at dcSctr.Position. The four combo handlers below follow the same
      ' pattern for their own columns.
      dsSctr.Tables("SCHETRASP").Rows(dcSctr.Position)("et_commtipo") = cbEt_commtipo.SelectedValue
    Catch ex As Exception
      GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    End Try
  End Sub

  Public Overridable Sub cbEt_caritipo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbEt_caritipo.SelectedIndexChanged
    Try
      If bOnLoading Then Exit Sub
      dsSctr.Tables("SCHETRASP").Rows(dcSctr.Position)("et_caritipo") = cbEt_caritipo.SelectedValue
    Catch ex As Exception
      GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    End Try
  End Sub

  Public Overridable Sub cbEt_proptipo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbEt_proptipo.SelectedIndexChanged
    Try
      If bOnLoading Then Exit Sub
      dsSctr.Tables("SCHETRASP").Rows(dcSctr.Position)("et_proptipo") = cbEt_proptipo.SelectedValue
    Catch ex As Exception
      GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    End Try
  End Sub

  Public Overridable Sub cbEt_lctipo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbEt_lctipo.SelectedIndexChanged
    Try
      If bOnLoading Then Exit Sub
      dsSctr.Tables("SCHETRASP").Rows(dcSctr.Position)("et_lctipo") = cbEt_lctipo.SelectedValue
    Catch ex As Exception
      GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    End Try
  End Sub

  Public Overridable Sub cbEt_lstipo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbEt_lstipo.SelectedIndexChanged
    Try
      If bOnLoading Then Exit Sub
      dsSctr.Tables("SCHETRASP").Rows(dcSctr.Position)("et_lstipo") = cbEt_lstipo.SelectedValue
    Catch ex As Exception
      GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    End Try
  End Sub

  Public Overridable Sub cbEt_proptipo_SelectedValueChanged(sender As Object, e As EventArgs) Handles cbEt_proptipo.SelectedValueChanged
    Try
      ' The value "N" disables the eleven fields. Any other value hands each field to
      ' GctlSetVisEnab with False.
      If cbEt_proptipo.SelectedValue = "N" Then
        edEt_proprs1.Enabled = False
        edEt_proprs2.Enabled = False
        edEt_propind.Enabled = False
        edEt_propcap.Enabled = False
        edEt_propcitt.Enabled = False
        edEt_propprov.Enabled = False
        edEt_propstat.Enabled = False
        edEt_propcf.Enabled = False
        edEt_proppi.Enabled = False
        edEt_proptel.Enabled = False
        edEt_propmail.Enabled = False
      Else
        GctlSetVisEnab(edEt_proprs1, False)
        GctlSetVisEnab(edEt_proprs2, False)
        GctlSetVisEnab(edEt_propind, False)
        GctlSetVisEnab(edEt_propcap, False)

        GctlSetVisEnab(edEt_propcitt, False)
        GctlSetVisEnab(edEt_propprov, False)
        GctlSetVisEnab(edEt_propstat, False)

        GctlSetVisEnab(edEt_propcf, False)
        GctlSetVisEnab(edEt_proppi, False)

        GctlSetVisEnab(edEt_proptel, False)
        GctlSetVisEnab(edEt_propmail, False)
      End If
    Catch ex As Exception
      GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    End Try
  End Sub


  ''' <summary>
  ''' A value of 1 shows the tab control and the top panel and selects the first tab. A value of 0
  ''' hides both. Any other value changes nothing and still returns True.
  ''' </summary>
  Public Overridable Function SetStato(ByVal nSetStato As Integer) As Boolean

    Try

      If nSetStato = 1 Then
        GctlSetVisEnab(tsSctr, True)
        GctlSetVisEnab(pnTop, True)
        tsSctr.SelectedTabPageIndex = 0
      ElseIf nSetStato = 0 Then
        tsSctr.Visible = False
        pnTop.Visible = False
      End If

      Return True
    Catch ex As Exception
      ' After an error the function reaches its end without a Return, so it returns False.
      GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    End Try

  End Function


End Class
