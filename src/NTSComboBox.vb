' Drop-down list of codes: shows DisplayMember and gives back ValueMember. It selects its first
' row when it is bound.
Public Class NTSComboBox
    Inherits DevExpress.XtraEditors.ComboBoxEdit

    Public NTSDbField As String = ""
    Protected strDescr As String = ""

    Public Overridable Sub NTSSetParam(ByVal strCaption As String)
        strDescr = strCaption
    End Sub

    ' The selected item by its stored code.
    Public Property NTSSelectedValueDB As Object
        Get
            Return SelectedValue
        End Get
        Set(ByVal value As Object)
            SelectedValue = value
        End Set
    End Property

    Protected Overrides Sub OnDataSourceChanged(ByVal e As EventArgs)
        ' A list bound before the form is shown still needs a context to follow its rows.
        If BindingContext Is Nothing Then BindingContext = New BindingContext
        MyBase.OnDataSourceChanged(e)
        If DataSource IsNot Nothing AndAlso Items.Count > 0 AndAlso SelectedIndex < 0 Then SelectedIndex = 0
    End Sub

    ' Until the list says which column holds the codes, its value is no code yet.
    Protected Overrides Sub OnSelectedValueChanged(ByVal e As EventArgs)
        If DataSource Is Nothing OrElse ValueMember <> "" Then MyBase.OnSelectedValueChanged(e)
    End Sub
End Class
