Imports DevExpress.XtraGrid.Views.Base

' View of an NTSGrid: it shows and edits the rows of the grid's DataSource and raises the NTS
' events; NTSAllowInsert says whether the user may add rows, NTSAllowDelete whether
' NTSDeleteRigaCorrente may delete them, NTSAllowUpdate whether a changed row is checked (NTSBeforeRowUpdate) before it is left: the
' columns' own settings say which cells may be edited.
Public Class NTSGridView
    Inherits DevExpress.XtraGrid.Views.Grid.GridView

    Public oMenu As CLE__MENU
    Public NTSMenuContext As ContextMenu
    Protected strDescr As String = ""
    Private bAllowInsert As Boolean = True
    Private bAllowUpdate As Boolean = True
    Private bAllowDelete As Boolean = True
    ' Column of the rows that holds their background colour (ARGB), "" for none.
    Private strColBackColor As String = ""

    Public Event NTSCellValueChanged(ByVal sender As Object, ByVal e As CellValueChangedEventArgs)
    Public Event NTSBeforeRowUpdate(ByVal sender As Object, ByVal e As RowAllowEventArgs)
    Public Event NTSFocusedRowChanged(ByVal sender As Object, ByVal e As FocusedRowChangedEventArgs)

    Public Overridable Sub NTSSetParam(ByVal Menu As CLE__MENU, ByVal strCaption As String)
        oMenu = Menu
        strDescr = strCaption
    End Sub

    Public Property NTSAllowInsert As Boolean
        Get
            Return bAllowInsert
        End Get
        Set(ByVal value As Boolean)
            bAllowInsert = value
            SyncColumns()
        End Set
    End Property

    Public Property NTSAllowUpdate As Boolean
        Get
            Return bAllowUpdate
        End Get
        Set(ByVal value As Boolean)
            bAllowUpdate = value
            SyncColumns()
        End Set
    End Property

    Public Property NTSAllowDelete As Boolean
        Get
            Return bAllowDelete
        End Get
        Set(ByVal value As Boolean)
            bAllowDelete = value
        End Set
    End Property

    Protected Overrides ReadOnly Property ShowNewItemRow As Boolean
        Get
            Return MyBase.ShowNewItemRow AndAlso bAllowInsert
        End Get
    End Property

    ' The row of the DataSource under the focused grid row, Nothing when there is none.
    Public Function NTSGetCurrentDataRow() As DataRow
        Return GetFocusedDataRow()
    End Function

    ' Each row is painted with the colour in its column strCol, once the column is there.
    Public Sub AddColumnBackColor(ByVal strCol As String)
        strColBackColor = strCol
    End Sub

    Protected Overrides Sub OnRowStyle(ByVal dr As DataRow, ByVal style As DataGridViewCellStyle)
        If dr Is Nothing OrElse strColBackColor = "" OrElse Not dr.Table.Columns.Contains(strColBackColor) Then Return
        If Not IsDBNull(dr(strColBackColor)) Then style.BackColor = Color.FromArgb(NTSCInt(dr(strColBackColor)))
    End Sub

    ' Whether the changes of the focused row are to be saved: None when there are none (bChanged
    ' False), else Yes, or what the user answers (Yes, No, Cancel) when bChiedi.
    Public Function NTSSalvaRigaCorrente(ByVal dcSource As BindingSource, ByVal bChanged As Boolean, ByVal bChiedi As Boolean) As DialogResult
        If Not bChanged Then Return DialogResult.None
        If Not bChiedi Then Return DialogResult.Yes
        Return oMenu.App.MsgBoxInfoYesNoCancel(strDescr & ": salvare le modifiche alla riga?")
    End Function

    ' Deletes the focused row from its data, after asking when bChiedi; False when there is no
    ' row, deleting is not allowed or the user declines.
    Public Function NTSDeleteRigaCorrente(ByVal dcSource As BindingSource, ByVal bChiedi As Boolean, ByVal oPar As Object) As Boolean
        Dim dr As DataRow = NTSGetCurrentDataRow()
        If dr Is Nothing OrElse Not bAllowDelete Then Return False
        If bChiedi AndAlso oMenu.App.MsgBoxInfoYesNo_DefNo("Eliminare la riga selezionata?") <> DialogResult.Yes Then Return False
        dr.Delete()
        Return True
    End Function

    Protected Overrides Sub OnCellValueChanged(ByVal e As CellValueChangedEventArgs)
        RaiseEvent NTSCellValueChanged(Me, e)
    End Sub

    ' A row with a required column empty is refused; otherwise the form checks it.
    Protected Overrides Sub OnValidateRow(ByVal e As RowAllowEventArgs)
        If Not bAllowUpdate Then Return
        Dim dr As DataRow = GetDataRow(e.RowHandle)
        For Each col As NTSGridColumn In Columns.OfType(Of NTSGridColumn)
            If dr IsNot Nothing AndAlso col.bRichiesto AndAlso dr.Table.Columns.Contains(col.FieldName) AndAlso NTSCStr(dr(col.FieldName)).Trim = "" Then
                oMenu.App.MsgBoxErr(col.Caption & ": valore obbligatorio")
                e.Allow = False
                Return
            End If
        Next
        RaiseEvent NTSBeforeRowUpdate(Me, e)
    End Sub

    Protected Overrides Sub OnFocusedRowChanged(ByVal e As FocusedRowChangedEventArgs)
        RaiseEvent NTSFocusedRowChanged(Me, e)
    End Sub
End Class
