Imports DevExpress.XtraGrid.Views.Base

' View of an NTSGrid: it shows and edits the rows of the grid's DataSource and raises the NTS
' events; NTSAllowInsert and NTSAllowDelete say whether the user may add and delete rows,
' NTSAllowUpdate whether a changed row is checked (NTSBeforeRowUpdate) before it is left: the
' columns' own settings say which cells may be edited.
Public Class NTSGridView
    Inherits DevExpress.XtraGrid.Views.Grid.GridView

    Public oMenu As CLE__MENU
    Public NTSMenuContext As ContextMenu
    Protected strDescr As String = ""
    Private bAllowInsert As Boolean = True
    Private bAllowUpdate As Boolean = True
    Private bAllowDelete As Boolean = True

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
            SyncColumns()
        End Set
    End Property

    Protected Overrides ReadOnly Property ShowNewItemRow As Boolean
        Get
            Return MyBase.ShowNewItemRow AndAlso bAllowInsert
        End Get
    End Property

    Public Overrides Sub SyncColumns()
        If GridControl IsNot Nothing Then GridControl.AllowUserToDeleteRows = bAllowDelete
        MyBase.SyncColumns()
    End Sub

    ' The row of the DataSource under the focused grid row, Nothing when there is none.
    Public Function NTSGetCurrentDataRow() As DataRow
        Return GetFocusedDataRow()
    End Function

    Protected Overrides Sub OnCellValueChanged(ByVal e As CellValueChangedEventArgs)
        RaiseEvent NTSCellValueChanged(Me, e)
    End Sub

    Protected Overrides Sub OnValidateRow(ByVal e As RowAllowEventArgs)
        If bAllowUpdate Then RaiseEvent NTSBeforeRowUpdate(Me, e)
    End Sub

    Protected Overrides Sub OnFocusedRowChanged(ByVal e As FocusedRowChangedEventArgs)
        RaiseEvent NTSFocusedRowChanged(Me, e)
    End Sub
End Class
