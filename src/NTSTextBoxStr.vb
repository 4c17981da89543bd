' Text box; NTSSetParam gives its description and its greatest length (0: no limit).
Public Class NTSTextBoxStr
    Inherits DevExpress.XtraEditors.TextEdit

    Public oMenu As CLE__MENU
    Public NTSDbField As String = ""
    Public NTSForzaVisZoom As Boolean
    Public NTSOldValue As String = ""
    Protected strDescr As String = ""
    ' Lookup table of the field's zoom (F5), 0 for none; a phase box lists the phases of the
    ' article in ArtiPerFase.
    Public NTSTabe As Integer
    Public ArtiPerFase As Control

    Public Overridable Sub NTSSetParam(ByVal Menu As CLE__MENU, ByVal strCaption As String, ByVal nMaxLen As Integer, Optional ByVal bAcceptBlank As Boolean = False)
        oMenu = Menu
        strDescr = strCaption
        Properties.MaxLength = nMaxLen
    End Sub

    Public Overridable Sub NTSSetParamTabe(ByVal Menu As CLE__MENU, ByVal strCaption As String, ByVal nTabe As Integer, Optional ByVal bZoomSoloCodici As Boolean = False)
        NTSSetParam(Menu, strCaption, 0)
        NTSTabe = nTabe
    End Sub

    ' Enter confirms what was typed (Validating, then Validated unless refused) and keeps the
    ' focus in the box, as the Enter of a barcode reader does.
    Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
        If e.KeyData = Keys.Enter AndAlso Not Multiline Then
            Dim ev As New System.ComponentModel.CancelEventArgs
            OnValidating(ev)
            If Not ev.Cancel Then OnValidated(EventArgs.Empty)
            e.Handled = True
        End If
        If e.KeyCode = Keys.F5 AndAlso NTSTabe <> 0 AndAlso TypeOf FindForm() Is FRM__CHIL Then CType(FindForm(), FRM__CHIL).NTSCallStandardZoom()
        MyBase.OnKeyDown(e)
    End Sub

    Protected Overrides Sub OnEnter(ByVal e As EventArgs)
        NTSOldValue = Text
        MyBase.OnEnter(e)
    End Sub
End Class
