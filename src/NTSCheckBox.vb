' Check box; its value is NTSCheckValue when checked and NTSUnCheckValue when not.
Public Class NTSCheckBox
    Inherits DevExpress.XtraEditors.CheckEdit

    Public oMenu As CLE__MENU
    Public NTSCheckValue As String = "S"
    Public NTSUnCheckValue As String = "N"
    Protected strDescr As String = ""

    ''' <summary>
    ''' Call this before loading a value, because EditValue compares against these codes; until then
    ''' they are "S" and "N".
    ''' </summary>
    Public Overridable Sub NTSSetParam(ByVal Menu As CLE__MENU, ByVal strCaption As String, ByVal strCheckValue As String, ByVal strUnCheckValue As String)
        oMenu = Menu
        strDescr = strCaption
        NTSCheckValue = strCheckValue
        NTSUnCheckValue = strUnCheckValue
    End Sub

    Public Overrides Property EditValue As Object
        Get
            Return If(Checked, NTSCheckValue, NTSUnCheckValue)
        End Get
        Set(ByVal value As Object)
            If TypeOf value Is Boolean Then
                Checked = CBool(value)
            Else
                ' Checks the box only when the value's text equals NTSCheckValue, so an unknown
                ' code unchecks it; reading it back then gives NTSUnCheckValue.
                Checked = NTSCStr(value) = NTSCheckValue
            End If
        End Set
    End Property
End Class
