' Text box; NTSSetParam gives its description and its greatest length (0: no limit).
Public Class NTSTextBoxStr
    Inherits DevExpress.XtraEditors.TextEdit

    Public oMenu As CLE__MENU
    Public NTSDbField As String = ""
    Public NTSForzaVisZoom As Boolean
    Public NTSOldValue As String = ""
    Protected strDescr As String = ""

    Public Overridable Sub NTSSetParam(ByVal Menu As CLE__MENU, ByVal strCaption As String, ByVal nMaxLen As Integer, Optional ByVal bAcceptBlank As Boolean = False)
        oMenu = Menu
        strDescr = strCaption
        Properties.MaxLength = nMaxLen
    End Sub

    Protected Overrides Sub OnEnter(ByVal e As EventArgs)
        NTSOldValue = Text
        MyBase.OnEnter(e)
    End Sub
End Class
