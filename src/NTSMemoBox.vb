' Text box of several lines; NTSSetParam gives its description and its greatest length (0: no limit).
Public Class NTSMemoBox
    Inherits DevExpress.XtraEditors.MemoEdit

    Public oMenu As CLE__MENU
    Public NTSDbField As String = ""
    Protected strDescr As String = ""

    Public Overridable Sub NTSSetParam(ByVal Menu As CLE__MENU, ByVal strCaption As String, ByVal nMaxLen As Integer)
        oMenu = Menu
        strDescr = strCaption
        Properties.MaxLength = nMaxLen
    End Sub
End Class
