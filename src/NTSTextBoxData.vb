Imports System.ComponentModel

' Date box: a text that is not a date is refused and the previous value comes back; an empty box
' is allowed when NTSSetParam says so.
Public Class NTSTextBoxData
    Inherits DevExpress.XtraEditors.TextEdit

    Public oMenu As CLE__MENU
    Public NTSDbField As String = ""
    Public NTSForzaVisZoom As Boolean
    Public NTSOldValue As String = ""
    Protected strDescr As String = ""
    Protected bAcceptNull As Boolean = True

    Public Overridable Sub NTSSetParam(ByVal Menu As CLE__MENU, ByVal strCaption As String, ByVal bNull As Boolean)
        oMenu = Menu
        strDescr = strCaption
        bAcceptNull = bNull
    End Sub

    Protected Overrides Sub OnEnter(ByVal e As EventArgs)
        NTSOldValue = Text
        MyBase.OnEnter(e)
    End Sub

    Protected Overrides Sub OnValidating(ByVal e As CancelEventArgs)
        Dim d As Date
        If Text.Trim = "" AndAlso bAcceptNull Then
            Text = ""
        ElseIf Date.TryParse(Text, d) Then
            Text = d.ToShortDateString
        Else
            If oMenu IsNot Nothing Then oMenu.App.MsgBoxErr(strDescr & ": data non valida")
            Text = NTSOldValue
        End If
        MyBase.OnValidating(e)
    End Sub
End Class
