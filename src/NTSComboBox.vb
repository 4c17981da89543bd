' Drop-down list of codes: shows DisplayMember and gives back ValueMember. It selects its first
' row when it is bound.
Public Class NTSComboBox
    Inherits DevExpress.XtraEditors.ComboBoxEdit

    Public NTSDbField As String = ""
    Protected strDescr As String = ""

    Public Overridable Sub NTSSetParam(ByVal strCaption As String)
        strDescr = strCaption
    End Sub

    Protected Overrides Sub OnDataSourceChanged(ByVal e As EventArgs)
        ' A list bound before the form is shown still needs a context to follow its rows.
        If BindingContext Is Nothing Then BindingContext = New BindingContext
        MyBase.OnDataSourceChanged(e)
        If DataSource IsNot Nothing AndAlso Items.Count > 0 AndAlso SelectedIndex < 0 Then SelectedIndex = 0
    End Sub
End Class
