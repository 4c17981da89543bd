' Column of an NTSGridView; NTSSetParamCMB shows a list of codes, NTSSetParamNUM a number kept
' between its bounds, NTSSetParamSTR a text of a greatest length, NTSSetParamDATA a date,
' NTSSetParamCHK a check box that stores its two codes.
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
    Protected nMaxLen As Integer
    Protected dMin As Decimal = Decimal.MinValue
    Protected dMax As Decimal = Decimal.MaxValue
    Protected strChecked As String = ""
    Protected strUnchecked As String = ""
    Private bEnabled As Boolean = True
    ' Lookup table of the column's zoom, 0 for none; a phase column lists the phases of the
    ' article in ArtiPerFase.
    Public NTSTabe As Integer
    Public ArtiPerFase As NTSGridColumn
    ' Named zoom of the column (NTSZOOM.ZoomStrIn), "" for none.
    Public NTSZoom As String = ""
    ' A required column must have a value before its row is saved.
    Public bRichiesto As Boolean

    Public Property Enabled As Boolean
        Get
            Return bEnabled
        End Get
        Set(ByVal value As Boolean)
            ' The designer's edit options follow it, so a column enabled at run time can be edited.
            bEnabled = value
            OptionsColumn.AllowEdit = value
            OptionsColumn.ReadOnly = Not value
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
        dMin = dMinimo
        dMax = dMassimo
        Rebuild()
    End Sub

    ' nMaxLength 0: no limit.
    Public Overridable Sub NTSSetParamSTR(ByVal Menu As CLE__MENU, ByVal strCaption As String, ByVal nMaxLength As Integer, Optional ByVal bAcceptBlank As Boolean = False)
        oMenu = Menu
        strDescr = strCaption
        nMaxLen = nMaxLength
        Rebuild()
    End Sub

    Public Overridable Sub NTSSetParamDATA(ByVal Menu As CLE__MENU, ByVal strCaption As String, Optional ByVal bAcceptNull As Boolean = False)
        oMenu = Menu
        strDescr = strCaption
        strFormat = "d"
        Rebuild()
    End Sub

    ' A number out of the bounds is refused with a message, and the cell keeps its value.
    Public Overrides Function AcceptValue(ByVal value As Object) As Boolean
        Dim dVal As Decimal = NTSCDec(value)
        If dVal >= dMin AndAlso dVal <= dMax Then Return True
        If oMenu IsNot Nothing Then oMenu.App.MsgBoxErr(strDescr & ": il valore non può essere " & If(dVal > dMax, "maggiore di " & dMax.ToString(strFormat), "minore di " & dMin.ToString(strFormat)) & ".")
        Return False
    End Function

    Public Overridable Sub NTSSetParamSTRTabe(ByVal Menu As CLE__MENU, ByVal strCaption As String, ByVal nTabe As Integer, Optional ByVal bZoomSoloCodici As Boolean = False)
        NTSSetParamSTR(Menu, strCaption, 0)
        NTSTabe = nTabe
    End Sub

    Public Overridable Sub NTSSetParamNUMTabe(ByVal Menu As CLE__MENU, ByVal strCaption As String, ByVal nTabe As Integer)
        NTSSetParamNUM(Menu, strCaption, "0")
        NTSTabe = nTabe
    End Sub

    Public Overridable Sub NTSSetParamCHK(ByVal Menu As CLE__MENU, ByVal strCaption As String, ByVal strCheck As String, ByVal strUncheck As String)
        oMenu = Menu
        strDescr = strCaption
        strChecked = strCheck
        strUnchecked = strUncheck
        Rebuild()
    End Sub

    Public Overridable Sub NTSSetParamZoom(ByVal strZoom As String)
        NTSZoom = strZoom
    End Sub

    Public Overridable Sub NTSSetRichiesto()
        bRichiesto = True
    End Sub

    Protected Overrides Function CreateGridColumn() As DataGridViewColumn
        If strChecked <> "" Then
            Return New DataGridViewCheckBoxColumn With {.TrueValue = strChecked, .FalseValue = strUnchecked}
        End If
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
        ' The greatest length goes on the cell template: under Mono the column's MaxInputLength
        ' never reaches the cells' editor.
        If nMaxLen > 0 AndAlso TypeOf colText.CellTemplate Is DataGridViewTextBoxCell Then CType(colText.CellTemplate, DataGridViewTextBoxCell).MaxInputLength = nMaxLen
        Return colText
    End Function

    Protected Overrides Function IsEditable() As Boolean
        Return MyBase.IsEditable() AndAlso bEnabled
    End Function
End Class
