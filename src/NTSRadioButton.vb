' Option button: it stands for the code NTSCheckValue, and checking it clears the other option
' buttons of the same container.
Public Class NTSRadioButton
    Inherits DevExpress.XtraEditors.CheckEdit

    Public oMenu As CLE__MENU
    Public NTSCheckValue As String = ""
    Protected strDescr As String = ""

    Public Sub New()
        AutoCheck = False
    End Sub

    Public Overridable Sub NTSSetParam(ByVal Menu As CLE__MENU, ByVal strCaption As String, ByVal strCheckValue As String)
        oMenu = Menu
        strDescr = strCaption
        NTSCheckValue = strCheckValue
    End Sub

    Protected Overrides Sub OnClick(ByVal e As EventArgs)
        ' A click chooses this option; it is left only by choosing another one.
        Checked = True
        MyBase.OnClick(e)
    End Sub

    Protected Overrides Sub OnCheckedChanged(ByVal e As EventArgs)
        If Checked AndAlso Parent IsNot Nothing Then
            For Each ctl As Control In Parent.Controls
                If ctl IsNot Me AndAlso TypeOf ctl Is NTSRadioButton Then CType(ctl, NTSRadioButton).Checked = False
            Next
        End If
        MyBase.OnCheckedChanged(e)
    End Sub
End Class
