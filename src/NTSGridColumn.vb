' Column of an NTSGridView; NTSSetParamCMB shows a list of codes, NTSSetParamNUM a number.
Public Class NTSGridColumn
    Inherits DevExpress.XtraGrid.Columns.GridColumn

    Public oMenu As CLE__MENU
    Public NTSRepositoryComboBox As Object
    Public NTSRepositoryItemCheck As Object
    Public NTSRepositoryItemMemo As Object
    Public NTSRepositoryItemText As Object
    Protected strDescr As String = ""
    Protected strFormat As String = ""
    Protected dttCombo As DataTable
    Protected strDisplayMember As String = ""
    Protected strValueMember As String = ""
    Private bEnabled As Boolean = True

    Public Property Enabled As Boolean
        Get
            Return bEnabled
        End Get
        Set(ByVal value As Boolean)
            bEnabled = value
            Sync()
        End Set
    End Property

    Public Overridable Sub NTSSetParamCMB(ByVal Menu As CLE__MENU, ByVal strCaption As String, ByVal dtt As DataTable, ByVal strDisplay As String, ByVal strValue As String)
        oMenu = Menu
        strDescr = strCaption
        dttCombo = dtt
        strDisplayMember = strDisplay
        strValueMember = strValue
        Rebuild()
    End Sub

    Public Overridable Sub NTSSetParamNUM(ByVal Menu As CLE__MENU, ByVal strCaption As String, ByVal strNumFormat As String, Optional ByVal nInteri As Integer = 0, Optional ByVal dMinimo As Decimal = Decimal.MinValue, Optional ByVal dMassimo As Decimal = Decimal.MaxValue)
        oMenu = Menu
        strDescr = strCaption
        strFormat = strNumFormat
        Rebuild()
    End Sub

    Protected Overrides Function CreateGridColumn() As DataGridViewColumn
        If dttCombo IsNot Nothing Then
            Dim col As New DataGridViewComboBoxColumn
            col.DataSource = dttCombo
            col.DisplayMember = strDisplayMember
            col.ValueMember = strValueMember
            col.DisplayStyle = DataGridViewComboBoxDisplayStyle.DropDownButton
            Return col
        End If
        Dim colText As DataGridViewColumn = MyBase.CreateGridColumn()
        If strFormat <> "" Then
            colText.DefaultCellStyle.Format = strFormat
            colText.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        End If
        Return colText
    End Function

    Protected Overrides Function IsEditable() As Boolean
        Dim grv As NTSGridView = TryCast(View, NTSGridView)
        Return MyBase.IsEditable() AndAlso bEnabled AndAlso (grv Is Nothing OrElse grv.NTSAllowUpdate)
    End Function
End Class
