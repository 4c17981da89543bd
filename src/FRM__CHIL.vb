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
    ' Articles of the smart article search, and the help page of the form.
    Public dttSmartArt As New DataTable
    Public HelpContext As String = ""

    Private bActivatedFirst As Boolean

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
        Return True
    End Function

    ' The control a zoom (F5) opens for: the focused one.
    Public Overridable Function NTSFindControlForZoom() As Control
        Dim ctl As Control = ActiveControl
        While TypeOf ctl Is ContainerControl AndAlso CType(ctl, ContainerControl).ActiveControl IsNot Nothing
            ctl = CType(ctl, ContainerControl).ActiveControl
        End While
        Return ctl
    End Function

    ' Opens the zoom of the focused field's lookup table and puts the chosen code in the field.
    Public Overridable Sub NTSCallStandardZoom()
        Dim ctl As Control = NTSFindControlForZoom()
        Dim nTabe As Integer = 0
        Dim ctlArt As Control = Nothing
        If TypeOf ctl Is NTSTextBoxStr Then
            nTabe = CType(ctl, NTSTextBoxStr).NTSTabe
            ctlArt = CType(ctl, NTSTextBoxStr).ArtiPerFase
        ElseIf TypeOf ctl Is NTSTextBoxNum Then
            nTabe = CType(ctl, NTSTextBoxNum).NTSTabe
            ctlArt = CType(ctl, NTSTextBoxNum).ArtiPerFase
        End If
        If nTabe = 0 OrElse Not ctl.Enabled Then Return
        NTSZOOM.strIn = ctl.Text
        If NTSZOOM.ZoomTabe(nTabe, DittaCorrente, If(ctlArt Is Nothing, "", ctlArt.Text)) Then
            ctl.Text = NTSZOOM.strIn
            ctl.Focus()
        End If
    End Sub

End Class
