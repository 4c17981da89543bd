' Base form of every child program: the application, the menu, the company and the
' entity plumbing that the child forms share.
Public Class FRM__CHIL
    Inherits System.Windows.Forms.Form

    Public oApp As CLE__APP
    Public oMenu As CLE__MENU
    Public oScript As Object
    Public DittaCorrente As String = ""
    Public GctlTipoDoc As String = ""
    Public bRemoting As Boolean
    Public strRemoteServer As String = ""
    Public strRemotePort As String = ""
    ' Popup panels of the base form (zoom hints and auto-completion).
    Public frmPopup As New NTSPanel
    Public frmAuto As New NTSPanel
    ' Layout table of the form's pictures (the designer opens and closes it).
    Public dttSmartArt As New DataTable
    ' Help topic of the form, opened by F1 from the program's Help folder.
    Public HelpContext As String = ""

    ' Sources bound by NTSFormAddDataBinding and their bindings.
    Private ReadOnly lSorgenti As New List(Of BindingSource)
    Private ReadOnly lLegami As New List(Of Binding)

    Private bActivatedFirst As Boolean
    Private ctlUltimo As Control

    ' The form sees the keys before its controls (e.g. a form's own shortcuts).
    Public Sub New()
        KeyPreview = True
    End Sub

    ' Raised once, the first time the form is activated, after Load.
    Public Event ActivatedFirst(ByVal sender As Object, ByVal e As EventArgs)

    Protected Overrides Sub OnActivated(ByVal e As EventArgs)
        MyBase.OnActivated(e)
        RaiseActivatedFirst()
    End Sub

    Protected Overrides Sub OnShown(ByVal e As EventArgs)
        MyBase.OnShown(e)
        ' A window that never gets the focus (no window manager) still counts as activated.
        RaiseActivatedFirst()
    End Sub

    Private Sub RaiseActivatedFirst()
        If bActivatedFirst Then Return
        bActivatedFirst = True
        RaiseEvent ActivatedFirst(Me, EventArgs.Empty)
    End Sub

    ' The script object, under the name some forms use.
    Public Property NTSScript As Object
        Get
            Return oScript
        End Get
        Set(ByVal value As Object)
            oScript = value
        End Set
    End Property

    Protected Overrides Sub OnHelpRequested(ByVal hevent As HelpEventArgs)
        Dim strFile As String = IO.Path.Combine(If(oApp Is Nothing, "", oApp.ServerDir), "Help", HelpContext)
        If HelpContext <> "" AndAlso IO.File.Exists(strFile) Then
            Help.ShowHelp(Me, strFile)
            hevent.Handled = True
        End If
        MyBase.OnHelpRequested(hevent)
    End Sub

    ' Messages raised by an entity are shown to the user.
    Public Overridable Sub GestisciEventiEntity(ByVal sender As Object, ByVal strTipoMsg As String, ByVal strMsg As String)
        If strTipoMsg = "E" Then
            oApp.MsgBoxErr(strMsg)
        Else
            oApp.MsgBoxInfo(strMsg)
        End If
    End Sub

    ' Customer scripts: the form runs the named hook when a script is loaded.
    Public Overridable Function NTSScriptExec(ByVal strMetodo As String, ByVal frm As Object, Optional ByVal oPar As Object = Nothing) As Object
        If oScript Is Nothing Then Return Nothing
        Return CallByName(oScript, strMetodo, CallType.Method, frm, oPar)
    End Function

    ' Enabling and colours of the controls by the user's profile: the program runs for one user
    ' with every right, so the state the form gave its controls stands.
    Public Overridable Sub GctlSetRoules()
    End Sub

    ' Shows (when bVisible) and enables a control or grid column, as far as the profile allows.
    Public Overridable Sub GctlSetVisEnab(ByVal ctl As Object, ByVal bVisible As Boolean)
        ctl.Enabled = True
        If bVisible Then ctl.Visible = True
    End Sub

    ' Default values of the profile for a new record: none beyond the entity's own.
    Public Overridable Sub GctlApplicaDefaultValue(ByVal bSoloVuoti As Boolean)
    End Sub

    ' Values the profile requires before a save: none, so the save may go on.
    Public Overridable Function GctlControllaOutNotEqual() As Boolean
        Return True
    End Function

    ' Commits what is being typed in the focused control (a grid cell included) to its data.
    Public Overridable Function ValidaLastControl() As Boolean
        Dim ctl As Control = ActiveControl
        While TypeOf ctl Is ContainerControl AndAlso CType(ctl, ContainerControl).ActiveControl IsNot Nothing
            ctl = CType(ctl, ContainerControl).ActiveControl
        End While
        If TypeOf ctl Is DataGridView Then
            CType(ctl, DataGridView).EndEdit()
        ElseIf TypeOf ctl Is DataGridViewTextBoxEditingControl OrElse TypeOf ctl Is DataGridViewComboBoxEditingControl Then
            CType(ctl, IDataGridViewEditingControl).EditingControlDataGridView.EndEdit()
        ElseIf ctl IsNot Nothing Then
            For Each b As Binding In ctl.DataBindings
                b.WriteValue()
            Next
        End If
        For Each bs As BindingSource In lSorgenti
            bs.EndEdit()
        Next
        Return True
    End Function

    ' The control a zoom (F5) opens for: the focused one, or the one focused before a button
    ' (a form's Zoom button takes the focus when clicked).
    Public Overridable Function NTSFindControlForZoom() As Control
        Dim ctl As Control = ActiveControl
        While TypeOf ctl Is ContainerControl AndAlso CType(ctl, ContainerControl).ActiveControl IsNot Nothing
            ctl = CType(ctl, ContainerControl).ActiveControl
        End While
        Return If(TypeOf ctl Is ButtonBase, ctlUltimo, ctl)
    End Function

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        SeguiFocus(Me)
        MyBase.OnLoad(e)
    End Sub

    ' Keeps in ctlUltimo the last control other than a button that took the focus.
    Private Sub SeguiFocus(ByVal ctlPadre As Control)
        For Each ctl As Control In ctlPadre.Controls
            If Not TypeOf ctl Is ButtonBase Then AddHandler ctl.GotFocus, Sub(s, ev) ctlUltimo = CType(s, Control)
            SeguiFocus(ctl)
        Next
    End Sub

    ' The zoom opened next starts from the value being typed.
    Public Overridable Sub SetFastZoom(ByVal strValore As String, ByRef oPatb As CLE__PATB)
        NTSZOOM.strIn = strValore
    End Sub

    ' Creates the child form strNomeForm of this program, for the caller to Init and show.
    Public Overridable Function NTSNewFormModal(ByVal strNomeForm As String) As Object
        Return Activator.CreateInstance(GetType(FRM__CHIL).Assembly.GetType("SytaVan." & strNomeForm, True, True))
    End Function

    ' Opens the zoom of the focused field's lookup table and puts the chosen code in the field;
    ' the list is narrowed by the article of a phase box or the account of a destination box.
    ' In a grid, the focused column's named zoom.
    Public Overridable Sub NTSCallStandardZoom()
        Dim ctl As Control = NTSFindControlForZoom()
        Dim nTabe As Integer = 0
        Dim ctlArt As Control = Nothing
        If TypeOf ctl Is NTSGrid Then
            ' The named zoom of the focused grid column puts the chosen code in its cell.
            Dim gv As NTSGridView = CType(CType(ctl, NTSGrid).DefaultView, NTSGridView)
            Dim col As NTSGridColumn = TryCast(gv.FocusedColumn, NTSGridColumn)
            If col Is Nothing OrElse col.NTSZoom = "" OrElse Not col.Enabled Then Return
            NTSZOOM.strIn = NTSCStr(gv.EditingValue)
            NTSZOOM.ZoomStrIn(col.NTSZoom, DittaCorrente, New CLE__PATB)
            If NTSZOOM.strIn <> NTSCStr(gv.EditingValue) Then gv.SetFocusedRowCellValue(col, NTSZOOM.strIn)
            Return
        ElseIf TypeOf ctl Is NTSTextBoxStr Then
            nTabe = CType(ctl, NTSTextBoxStr).NTSTabe
            ctlArt = CType(ctl, NTSTextBoxStr).ArtiPerFase
        ElseIf TypeOf ctl Is NTSTextBoxNum Then
            nTabe = CType(ctl, NTSTextBoxNum).NTSTabe
            ctlArt = If(CType(ctl, NTSTextBoxNum).CliePerDestdiv, CType(ctl, NTSTextBoxNum).ArtiPerFase)
        End If
        If nTabe = 0 OrElse Not ctl.Enabled Then Return
        NTSZOOM.strIn = ctl.Text
        If NTSZOOM.ZoomTabe(nTabe, DittaCorrente, If(ctlArt Is Nothing, "", ctlArt.Text)) Then
            ctl.Text = NTSZOOM.strIn
            ctl.Focus()
        End If
    End Sub

    '*-----------------------------------------
    '* Data binding: NTSDbField "table.column" names the column a control shows
    '*-----------------------------------------
    ' Binds every control under ctlPadre (panels and tab pages included) whose NTSDbField names a
    ' column of the source's table: editors both ways, labels only to show it.
    Public Overridable Sub NTSFormAddDataBinding(ByVal dcSource As BindingSource, ByVal ctlPadre As Control)
        Dim dtt As DataTable = TryCast(dcSource.DataSource, DataTable)
        If dtt Is Nothing Then Return
        If Not lSorgenti.Contains(dcSource) Then
            lSorgenti.Add(dcSource)
            AddHandler dtt.ColumnChanged, AddressOf Tabella_ColumnChanged
            AddHandler dtt.RowChanged, AddressOf Tabella_RowChanged
        End If
        LegaControlli(dcSource, dtt, ctlPadre)
    End Sub

    Private Sub LegaControlli(ByVal dcSource As BindingSource, ByVal dtt As DataTable, ByVal ctlPadre As Control)
        For Each ctl As Control In ctlPadre.Controls
            LegaControlli(dcSource, dtt, ctl)
            Dim fi As Reflection.FieldInfo = ctl.GetType.GetField("NTSDbField")
            If fi Is Nothing Then Continue For
            Dim strField() As String = NTSCStr(fi.GetValue(ctl)).Split("."c)
            If strField.Length <> 2 OrElse Not strField(0).Equals(dtt.TableName, StringComparison.OrdinalIgnoreCase) OrElse Not dtt.Columns.Contains(strField(1)) Then Continue For
            Dim strCol As String = dtt.Columns(strField(1)).ColumnName
            Dim b As Binding
            If TypeOf ctl Is ComboBox Then
                b = New Binding("SelectedValue", dcSource, strCol, True, DataSourceUpdateMode.OnPropertyChanged)
            ElseIf TypeOf ctl Is Label Then
                b = New Binding("Text", dcSource, strCol, True, DataSourceUpdateMode.Never)
            Else
                b = New Binding("Text", dcSource, strCol, True, DataSourceUpdateMode.OnPropertyChanged)
            End If
            AddHandler b.Format, AddressOf Legame_Format
            AddHandler b.Parse, AddressOf Legame_Parse
            ' Under Mono a binding follows the control's edits only once the control has a window.
            Dim hWnd As IntPtr = ctl.Handle
            ctl.DataBindings.Add(b)
            lLegami.Add(b)
        Next
    End Sub

    ' Removes the data bindings of ctlPadre and of the controls under it.
    Public Overridable Sub NTSFormClearDataBinding(ByVal ctlPadre As Control)
        For Each ctl As Control In ctlPadre.Controls
            NTSFormClearDataBinding(ctl)
        Next
        For Each b As Binding In ctlPadre.DataBindings
            lLegami.Remove(b)
        Next
        ctlPadre.DataBindings.Clear()
    End Sub

    ' Values are shown as the user reads them: dates without time, numbers in the box's format.
    Private Sub Legame_Format(ByVal sender As Object, ByVal e As ConvertEventArgs)
        If e.DesiredType IsNot GetType(String) Then Return
        Dim b As Binding = CType(sender, Binding)
        If e.Value Is Nothing OrElse IsDBNull(e.Value) Then
            e.Value = ""
        ElseIf TypeOf e.Value Is Date Then
            e.Value = CDate(e.Value).ToShortDateString
        ElseIf TypeOf b.Control Is NTSTextBoxNum Then
            e.Value = NTSCDec(e.Value).ToString(CType(b.Control, NTSTextBoxNum).NTSFormat)
        End If
    End Sub

    ' Typed text goes back as the column's type: an empty number is 0, an empty date is null.
    Private Sub Legame_Parse(ByVal sender As Object, ByVal e As ConvertEventArgs)
        If e.DesiredType Is GetType(String) OrElse e.DesiredType Is GetType(Object) Then Return
        Dim d As Date
        If e.DesiredType Is GetType(Date) Then
            e.Value = If(Date.TryParse(NTSCStr(e.Value), d), CObj(d), DBNull.Value)
        Else
            e.Value = Convert.ChangeType(NTSCDec(e.Value), e.DesiredType)
        End If
    End Sub

    ' A value set by the data itself (e.g. a description the entity fills in) is shown at once,
    ' except in the control being typed in; so are the values of a row whose changes are undone.
    Private Sub Tabella_ColumnChanged(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
        AggiornaLegami(e.Row, e.Column.ColumnName)
    End Sub

    Private Sub Tabella_RowChanged(ByVal sender As Object, ByVal e As DataRowChangeEventArgs)
        If e.Action = DataRowAction.Rollback Then AggiornaLegami(e.Row, "")
    End Sub

    Private Sub AggiornaLegami(ByVal dr As DataRow, ByVal strCol As String)
        For Each b As Binding In lLegami.ToArray
            If (strCol <> "" AndAlso b.BindingMemberInfo.BindingField <> strCol) OrElse b.Control.ContainsFocus Then Continue For
            Dim bm As BindingManagerBase = b.BindingManagerBase
            If bm Is Nothing OrElse bm.Position < 0 OrElse bm.Position >= bm.Count Then Continue For
            If TypeOf bm.Current Is DataRowView AndAlso CType(bm.Current, DataRowView).Row Is dr Then b.ReadValue()
        Next
    End Sub

End Class
