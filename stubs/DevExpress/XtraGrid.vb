' Stand-in for the DevExpress WinForms suite (commercial; no registry here serves it).
' DevExpress.XtraGrid: the grid control is a DataGridView bound to the DataSource; the view
' holds the columns and options, shows and edits the rows, and tells its subclasses when a
' cell changes, when a changed row is about to be left and when the focused row moves.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Namespace XtraGrid

    Public Enum ColumnFilterMode
        Value
        DisplayText
    End Enum

    Public Class EmbeddedNavigator
        Public Property Name As String = ""
    End Class

    Public Class ViewCollection
        Inherits List(Of BaseView)

        Public Overloads Sub AddRange(ByVal views As BaseView())
            MyBase.AddRange(views)
        End Sub
    End Class

    Public Class GridControl
        Inherits DataGridView

        Private oMainView As BaseView
        Public ReadOnly Property ViewCollection As New ViewCollection
        Public ReadOnly Property EmbeddedNavigator As New EmbeddedNavigator

        Public Sub New()
            AutoGenerateColumns = False
            RowHeadersWidth = 24
            BackgroundColor = SystemColors.Window
        End Sub

        Public Property MainView As BaseView
            Get
                Return oMainView
            End Get
            Set(ByVal value As BaseView)
                oMainView = value
                If value IsNot Nothing Then value.GridControl = Me
            End Set
        End Property

        Protected Overrides Sub OnDataSourceChanged(ByVal e As EventArgs)
            MyBase.OnDataSourceChanged(e)
            If oMainView IsNot Nothing Then oMainView.SyncColumns()
        End Sub

        Protected Overrides Sub OnDataError(ByVal displayErrorDialogIfNoHandler As Boolean, ByVal e As DataGridViewDataErrorEventArgs)
            ' A value the editor cannot show (e.g. a code missing from a combo list) is left as it is.
            e.ThrowException = False
            MyBase.OnDataError(False, e)
        End Sub
    End Class

End Namespace

Namespace XtraGrid.Views.Base

    Public Enum ShowFilterPanelMode
        [Default]
        ShowAlways
        Never
    End Enum

    Public Class CellValueChangedEventArgs
        Inherits EventArgs

        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property Value As Object

        Public Sub New(ByVal rowHandle As Integer, ByVal column As GridColumn, ByVal value As Object)
            Me.RowHandle = rowHandle
            Me.Column = column
            Me.Value = value
        End Sub
    End Class

    Public Class RowAllowEventArgs
        Inherits EventArgs

        Public ReadOnly Property RowHandle As Integer
        Public Property Allow As Boolean = True

        Public Sub New(ByVal rowHandle As Integer)
            Me.RowHandle = rowHandle
        End Sub
    End Class

    Public Class FocusedRowChangedEventArgs
        Inherits EventArgs

        Public ReadOnly Property PrevFocusedRowHandle As Integer
        Public ReadOnly Property FocusedRowHandle As Integer

        Public Sub New(ByVal prevFocusedRowHandle As Integer, ByVal focusedRowHandle As Integer)
            Me.PrevFocusedRowHandle = prevFocusedRowHandle
            Me.FocusedRowHandle = focusedRowHandle
        End Sub
    End Class

    Public Class BaseView
        Inherits Component
        Implements ISupportInitialize

        Public Property Name As String = ""
        Public Overridable Property GridControl As GridControl

        Public Overridable Sub SyncColumns()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Overridable Sub EndInit() Implements ISupportInitialize.EndInit
            SyncColumns()
        End Sub
    End Class

End Namespace

Namespace XtraGrid.Views.Grid

    Public Enum NewItemRowPosition
        None
        Top
        Bottom
    End Enum

    Public Enum GroupFooterShowMode
        Hidden
        VisibleIfExpanded
        VisibleAlways
    End Enum

    Public Class OptionsCustomization
        Public Property AllowRowSizing As Boolean
    End Class

    Public Class OptionsFilter
        Public Property AllowFilterEditor As Boolean = True
    End Class

    Public Class OptionsNavigation
        Public Property EnterMoveNextColumn As Boolean
        Public Property UseTabKey As Boolean = True
    End Class

    Public Class OptionsSelection
        Public Property EnableAppearanceFocusedRow As Boolean = True
        Public Property MultiSelect As Boolean
    End Class

    Public Class OptionsView
        Public Property ColumnAutoWidth As Boolean = True
        Public Property NewItemRowPosition As NewItemRowPosition = NewItemRowPosition.None
        Public Property ShowFilterPanelMode As ShowFilterPanelMode = ShowFilterPanelMode.Default
        Public Property ShowGroupPanel As Boolean = True
        Public Property EnableAppearanceEvenRow As Boolean
    End Class

    Public Class GridColumnCollection
        Inherits List(Of GridColumn)

        Private ReadOnly oView As GridView

        Public Sub New(ByVal view As GridView)
            oView = view
        End Sub

        Public Overloads Sub AddRange(ByVal columns As GridColumn())
            For Each col As GridColumn In columns
                col.View = oView
                Add(col)
            Next
        End Sub

        Default Public Overloads ReadOnly Property Item(ByVal fieldName As String) As GridColumn
            Get
                Return Find(Function(c) String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
    End Class

    Public Class GridView
        Inherits BaseView

        Private oGrid As GridControl
        Private nFocusedRow As Integer = -1
        Public ReadOnly Property Columns As GridColumnCollection
        Public ReadOnly Property OptionsCustomization As New OptionsCustomization
        Public ReadOnly Property OptionsFilter As New OptionsFilter
        Public ReadOnly Property OptionsNavigation As New OptionsNavigation
        Public ReadOnly Property OptionsSelection As New OptionsSelection
        Public ReadOnly Property OptionsView As New OptionsView
        Public Property ActiveFilterEnabled As Boolean = True
        Public Property GroupFooterShowMode As GroupFooterShowMode = GroupFooterShowMode.Hidden
        Public Property MinRowHeight As Integer
        Public Property RowHeight As Integer
        Public Property CustomizationFormBounds As Rectangle

        Public Sub New()
            Columns = New GridColumnCollection(Me)
        End Sub

        Public Overrides Property GridControl As GridControl
            Get
                Return oGrid
            End Get
            Set(ByVal value As GridControl)
                If oGrid Is value Then Return
                If oGrid IsNot Nothing Then
                    RemoveHandler oGrid.CellValueChanged, AddressOf Grid_CellValueChanged
                    RemoveHandler oGrid.CurrentCellDirtyStateChanged, AddressOf Grid_CurrentCellDirtyStateChanged
                    RemoveHandler oGrid.RowValidating, AddressOf Grid_RowValidating
                    RemoveHandler oGrid.CurrentCellChanged, AddressOf Grid_CurrentCellChanged
                End If
                oGrid = value
                If oGrid IsNot Nothing Then
                    AddHandler oGrid.CellValueChanged, AddressOf Grid_CellValueChanged
                    AddHandler oGrid.CurrentCellDirtyStateChanged, AddressOf Grid_CurrentCellDirtyStateChanged
                    AddHandler oGrid.RowValidating, AddressOf Grid_RowValidating
                    AddHandler oGrid.CurrentCellChanged, AddressOf Grid_CurrentCellChanged
                    SyncColumns()
                End If
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return oGrid Is Nothing OrElse oGrid.Enabled
            End Get
            Set(ByVal value As Boolean)
                If oGrid IsNot Nothing Then oGrid.Enabled = value
            End Set
        End Property

        ' Builds or refreshes the grid's columns from the view's columns.
        Public Overrides Sub SyncColumns()
            If oGrid Is Nothing Then Return
            For Each col As GridColumn In Columns
                col.Sync()
            Next
        End Sub

        ' Data rows shown, without the row for new entries.
        Public ReadOnly Property RowCount As Integer
            Get
                If oGrid Is Nothing Then Return 0
                Return oGrid.Rows.Count - If(oGrid.AllowUserToAddRows AndAlso oGrid.Rows.Count > 0 AndAlso oGrid.Rows(oGrid.Rows.Count - 1).IsNewRow, 1, 0)
            End Get
        End Property

        Public Property FocusedRowHandle As Integer
            Get
                If oGrid Is Nothing OrElse oGrid.CurrentCell Is Nothing Then Return -1
                Return oGrid.CurrentCell.RowIndex
            End Get
            Set(ByVal value As Integer)
                If oGrid Is Nothing OrElse value < 0 OrElse value >= oGrid.Rows.Count Then Return
                Dim nCol As Integer = If(oGrid.CurrentCell Is Nothing, FirstVisibleColumn(), oGrid.CurrentCell.ColumnIndex)
                If nCol >= 0 Then oGrid.CurrentCell = oGrid.Rows(value).Cells(nCol)
            End Set
        End Property

        Public Property FocusedColumn As GridColumn
            Get
                If oGrid Is Nothing OrElse oGrid.CurrentCell Is Nothing Then Return Nothing
                Return ColumnOf(oGrid.CurrentCell.ColumnIndex)
            End Get
            Set(ByVal value As GridColumn)
                If oGrid Is Nothing OrElse value Is Nothing OrElse value.GridColumnIndex < 0 Then Return
                Dim nRow As Integer = If(oGrid.CurrentCell Is Nothing, 0, oGrid.CurrentCell.RowIndex)
                If nRow < oGrid.Rows.Count Then oGrid.CurrentCell = oGrid.Rows(nRow).Cells(value.GridColumnIndex)
            End Set
        End Property

        ' The value being typed in the focused cell, or its value when no editor is open.
        Public ReadOnly Property EditingValue As Object
            Get
                If oGrid Is Nothing OrElse oGrid.CurrentCell Is Nothing Then Return Nothing
                If oGrid.IsCurrentCellInEditMode Then Return oGrid.CurrentCell.EditedFormattedValue
                Return oGrid.CurrentCell.Value
            End Get
        End Property

        Public Function GetDataRow(ByVal rowHandle As Integer) As DataRow
            If oGrid Is Nothing OrElse rowHandle < 0 OrElse rowHandle >= oGrid.Rows.Count Then Return Nothing
            Dim drv As DataRowView = TryCast(oGrid.Rows(rowHandle).DataBoundItem, DataRowView)
            If drv Is Nothing Then Return Nothing
            Return drv.Row
        End Function

        Public Function GetFocusedDataRow() As DataRow
            Return GetDataRow(FocusedRowHandle)
        End Function

        Public Function GetFocusedRowCellValue(ByVal column As Object) As Object
            Dim col As GridColumn = ResolveColumn(column)
            If col IsNot Nothing AndAlso col.GridColumnIndex >= 0 AndAlso FocusedRowHandle >= 0 Then
                Return oGrid.Rows(FocusedRowHandle).Cells(col.GridColumnIndex).Value
            End If
            Dim dr As DataRow = GetFocusedDataRow()
            If dr Is Nothing Then Return Nothing
            Return dr(If(col Is Nothing, CStr(column), col.FieldName))
        End Function

        Public Sub SetFocusedRowCellValue(ByVal column As Object, ByVal value As Object)
            Dim col As GridColumn = ResolveColumn(column)
            If col IsNot Nothing AndAlso col.GridColumnIndex >= 0 AndAlso FocusedRowHandle >= 0 Then
                ' The grid writes the value into the row and reports the change.
                oGrid.Rows(FocusedRowHandle).Cells(col.GridColumnIndex).Value = value
                Return
            End If
            Dim dr As DataRow = GetFocusedDataRow()
            If dr Is Nothing Then Return
            dr(If(col Is Nothing, CStr(column), col.FieldName)) = value
            oGrid.InvalidateRow(FocusedRowHandle)
        End Sub

        Public Sub RefreshData()
            If oGrid IsNot Nothing Then oGrid.Refresh()
        End Sub

        Protected Overridable Sub OnCellValueChanged(ByVal e As CellValueChangedEventArgs)
        End Sub

        Protected Overridable Sub OnValidateRow(ByVal e As RowAllowEventArgs)
        End Sub

        Protected Overridable Sub OnFocusedRowChanged(ByVal e As FocusedRowChangedEventArgs)
        End Sub

        Private Function ResolveColumn(ByVal column As Object) As GridColumn
            If TypeOf column Is GridColumn Then Return CType(column, GridColumn)
            Return Columns(CStr(column))
        End Function

        Private Function ColumnOf(ByVal nGridIndex As Integer) As GridColumn
            Return Columns.Find(Function(c) c.GridColumnIndex = nGridIndex)
        End Function

        Private Function FirstVisibleColumn() As Integer
            For Each c As DataGridViewColumn In oGrid.Columns
                If c.Visible Then Return c.Index
            Next
            Return -1
        End Function

        Private Sub Grid_CellValueChanged(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
            If e.RowIndex < 0 Then Return
            Dim col As GridColumn = ColumnOf(e.ColumnIndex)
            If col Is Nothing Then Return
            OnCellValueChanged(New CellValueChangedEventArgs(e.RowIndex, col, oGrid.Rows(e.RowIndex).Cells(e.ColumnIndex).Value))
            oGrid.InvalidateRow(e.RowIndex)
        End Sub

        Private Sub Grid_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As EventArgs)
            ' Choices from a list and check boxes take effect at once, as in the editor they stand for.
            If oGrid.IsCurrentCellDirty AndAlso (TypeOf oGrid.CurrentCell Is DataGridViewComboBoxCell OrElse TypeOf oGrid.CurrentCell Is DataGridViewCheckBoxCell) Then
                oGrid.CommitEdit(DataGridViewDataErrorContexts.Commit)
            End If
        End Sub

        Private Sub Grid_RowValidating(ByVal sender As Object, ByVal e As DataGridViewCellCancelEventArgs)
            If e.RowIndex < 0 OrElse e.RowIndex >= oGrid.Rows.Count Then Return
            Dim drv As DataRowView = TryCast(oGrid.Rows(e.RowIndex).DataBoundItem, DataRowView)
            If drv Is Nothing OrElse Not (drv.IsNew OrElse drv.IsEdit OrElse oGrid.IsCurrentRowDirty) Then Return
            If oGrid.IsCurrentCellInEditMode Then oGrid.CommitEdit(DataGridViewDataErrorContexts.Commit)
            ' A new row joins its table before it is checked, so the checks see it among the others.
            If drv.IsNew Then drv.EndEdit()
            Dim args As New RowAllowEventArgs(e.RowIndex)
            OnValidateRow(args)
            If Not args.Allow Then e.Cancel = True
        End Sub

        Private Sub Grid_CurrentCellChanged(ByVal sender As Object, ByVal e As EventArgs)
            Dim nNew As Integer = FocusedRowHandle
            If nNew = nFocusedRow Then Return
            Dim nPrev As Integer = nFocusedRow
            nFocusedRow = nNew
            OnFocusedRowChanged(New FocusedRowChangedEventArgs(nPrev, nNew))
        End Sub
    End Class

End Namespace

Namespace XtraGrid.Columns

    Public Class OptionsColumn
        Private ReadOnly oCol As GridColumn
        Private bAllowEdit As Boolean = True
        Private bReadOnly As Boolean
        Public Property AllowSort As DefaultBoolean = DefaultBoolean.Default

        Public Sub New(ByVal col As GridColumn)
            oCol = col
        End Sub

        Public Property AllowEdit As Boolean
            Get
                Return bAllowEdit
            End Get
            Set(ByVal value As Boolean)
                bAllowEdit = value
                oCol.Sync()
            End Set
        End Property

        Public Property [ReadOnly] As Boolean
            Get
                Return bReadOnly
            End Get
            Set(ByVal value As Boolean)
                bReadOnly = value
                oCol.Sync()
            End Set
        End Property
    End Class

    Public Class OptionsColumnFilter
        Public Property AllowFilter As Boolean = True
    End Class

    ' A column of a view; it keeps the grid column that shows it in step with its settings.
    Public Class GridColumn
        Inherits Component

        Private oGridCol As DataGridViewColumn
        Private strName As String = ""
        Private strCaption As String = ""
        Private strFieldName As String = ""
        Private bVisible As Boolean = True
        Public Property View As GridView
        Public Property VisibleIndex As Integer
        Public Property FilterMode As ColumnFilterMode = ColumnFilterMode.Value
        Public ReadOnly Property AppearanceCell As New AppearanceObject
        Public ReadOnly Property OptionsColumn As OptionsColumn
        Public ReadOnly Property OptionsFilter As New OptionsColumnFilter

        Public Sub New()
            OptionsColumn = New OptionsColumn(Me)
        End Sub

        Public Property Name As String
            Get
                Return strName
            End Get
            Set(ByVal value As String)
                strName = value
                Sync()
            End Set
        End Property

        Public Property Caption As String
            Get
                Return strCaption
            End Get
            Set(ByVal value As String)
                strCaption = value
                Sync()
            End Set
        End Property

        Public Property FieldName As String
            Get
                Return strFieldName
            End Get
            Set(ByVal value As String)
                strFieldName = value
                Sync()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return bVisible
            End Get
            Set(ByVal value As Boolean)
                bVisible = value
                Sync()
            End Set
        End Property

        ' Index of the grid column that shows this column, -1 when it is not shown yet.
        Public ReadOnly Property GridColumnIndex As Integer
            Get
                If oGridCol Is Nothing OrElse oGridCol.DataGridView Is Nothing Then Return -1
                Return oGridCol.Index
            End Get
        End Property

        ' The kind of grid column this column needs; subclasses give lists and check boxes.
        Protected Overridable Function CreateGridColumn() As DataGridViewColumn
            Return New DataGridViewTextBoxColumn
        End Function

        Protected Overridable Function IsEditable() As Boolean
            Return OptionsColumn.AllowEdit AndAlso Not OptionsColumn.ReadOnly
        End Function

        ' Replaces the grid column, e.g. after the editor kind changed.
        Public Sub Rebuild()
            If oGridCol IsNot Nothing AndAlso oGridCol.DataGridView IsNot Nothing Then oGridCol.DataGridView.Columns.Remove(oGridCol)
            oGridCol = Nothing
            Sync()
        End Sub

        Public Sub Sync()
            If View Is Nothing OrElse View.GridControl Is Nothing Then Return
            Dim grid As GridControl = View.GridControl
            If oGridCol Is Nothing OrElse oGridCol.DataGridView Is Nothing Then
                oGridCol = CreateGridColumn()
                Dim nPos As Integer = 0
                For Each c As GridColumn In View.Columns
                    If c Is Me Then Exit For
                    If c.GridColumnIndex >= 0 Then nPos = c.GridColumnIndex + 1
                Next
                grid.Columns.Insert(nPos, oGridCol)
            End If
            oGridCol.Name = strName
            oGridCol.DataPropertyName = strFieldName
            oGridCol.HeaderText = strCaption
            oGridCol.Visible = bVisible
            oGridCol.ReadOnly = Not IsEditable()
            oGridCol.SortMode = DataGridViewColumnSortMode.NotSortable
        End Sub
    End Class

End Namespace
