' Stand-in for the DevExpress WinForms suite (commercial; no registry here serves it).
' DevExpress.XtraGrid: the grid control is a DataGridView that shows the rows of its DataSource
' (a DataTable, DataView or BindingSource over one); the view holds the columns and options,
' writes the edits back to the rows, offers a row for new entries, checks a changed row before
' it is left, and tells its subclasses when a cell changes and when the focused row moves; it
' follows the position of a BindingSource and lets subclasses colour the rows.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Namespace XtraGrid

    ''' <summary>
    ''' The grid control hands itself and its data source to its main view. The view listens to the
    ''' DataGridView's events and to the list's ListChanged, and rebuilds the grid rows from the
    ''' list, keeping the DataRow behind each in the row's Tag. Each GridColumn creates and updates
    ''' the DataGridViewColumn that shows it. Row handles are plain DataGridView row indices here,
    ''' with -1 for no row, unlike DevExpress, where group rows have negative handles and "no row"
    ''' and the new item row each have their own fixed handle.
    ''' </summary>
    Public Enum ColumnFilterMode
        Value
        DisplayText
    End Enum

    ''' <summary>
    ''' Only a name is kept and no navigator is shown, unlike the DevExpress grid, which shows a bar
    ''' of buttons for moving through and editing the rows when its UseEmbeddedNavigator is on.
    ''' </summary>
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
        Private oDataSource As Object
        Public ReadOnly Property ViewCollection As New ViewCollection
        Public ReadOnly Property EmbeddedNavigator As New EmbeddedNavigator

        Public Sub New()
            AutoGenerateColumns = False
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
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

        ' The view the grid shows.
        Public ReadOnly Property DefaultView As BaseView
            Get
                Return oMainView
            End Get
        End Property

        ' The rows to show; the main view reads them.
        Public Shadows Property DataSource As Object
            Get
                Return oDataSource
            End Get
            Set(ByVal value As Object)
                oDataSource = value
                If oMainView IsNot Nothing Then oMainView.SetDataSource(value)
            End Set
        End Property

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

        Public Overridable Sub SetDataSource(ByVal value As Object)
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
        ''' <summary>
        ''' EnterMoveNextColumn is stored but not applied; in DevExpress, Enter then moves the focus
        ''' to the next column.
        ''' </summary>
        Public Property EnterMoveNextColumn As Boolean
        Public Property UseTabKey As Boolean = True
    End Class

    Public Class OptionsSelection
        Public Property EnableAppearanceFocusedRow As Boolean = True
        Public Property MultiSelect As Boolean
    End Class

    Public Class OptionsView
        ''' <summary>
        ''' ColumnAutoWidth, ShowFilterPanelMode, ShowGroupPanel and EnableAppearanceEvenRow are
        ''' only stored. DevExpress fits the columns to the view's width, shows the filter and group
        ''' panels and paints even rows with their own appearance, and this stub does none of these.
        ''' </summary>
        Public Property ColumnAutoWidth As Boolean = True
        ''' <summary>
        ''' In DevExpress, Top puts the new item row above the data rows; this stub treats Top like
        ''' Bottom and always adds it after the last row.
        ''' </summary>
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
        Private oList As IBindingList
        Private bLoading As Boolean
        Private bReturning As Boolean
        Private nFocusedRow As Integer = -1
        Private nValidatingRow As Integer = -1
        Private oRowChanged As DataGridViewRow
        Public ReadOnly Property Columns As GridColumnCollection
        Public ReadOnly Property OptionsCustomization As New OptionsCustomization
        Public ReadOnly Property OptionsFilter As New OptionsFilter
        Public ReadOnly Property OptionsNavigation As New OptionsNavigation
        Public ReadOnly Property OptionsSelection As New OptionsSelection
        Public ReadOnly Property OptionsView As New OptionsView
        Public Property ActiveFilterEnabled As Boolean = True
        Public Property GroupFooterShowMode As GroupFooterShowMode = GroupFooterShowMode.Hidden
        ''' <summary>
        ''' MinRowHeight and RowHeight are stored but never applied to the grid rows, unlike
        ''' DevExpress, where RowHeight sets the height of the data rows.
        ''' </summary>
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
                    RemoveHandler oGrid.CurrentCellChanged, AddressOf Grid_CurrentCellChanged
                    RemoveHandler oGrid.Validating, AddressOf Grid_Validating
                    RemoveHandler oGrid.CellFormatting, AddressOf Grid_CellFormatting
                    RemoveHandler oGrid.CellContentClick, AddressOf Grid_CellContentClick
                    RemoveHandler oGrid.EditingControlShowing, AddressOf Grid_EditingControlShowing
                End If
                oGrid = value
                If oGrid IsNot Nothing Then
                    AddHandler oGrid.CellValueChanged, AddressOf Grid_CellValueChanged
                    AddHandler oGrid.CurrentCellChanged, AddressOf Grid_CurrentCellChanged
                    AddHandler oGrid.Validating, AddressOf Grid_Validating
                    AddHandler oGrid.CellFormatting, AddressOf Grid_CellFormatting
                    AddHandler oGrid.CellContentClick, AddressOf Grid_CellContentClick
                    AddHandler oGrid.EditingControlShowing, AddressOf Grid_EditingControlShowing
                    SyncColumns()
                    SetDataSource(oGrid.DataSource)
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

        ' A row for new entries is offered at the bottom.
        Protected Overridable ReadOnly Property ShowNewItemRow As Boolean
            Get
                Return OptionsView.NewItemRowPosition <> NewItemRowPosition.None
            End Get
        End Property

        ' Builds or refreshes the grid's columns from the view's columns.
        Public Overrides Sub SyncColumns()
            If oGrid Is Nothing Then Return
            For Each col As GridColumn In Columns
                col.Sync()
            Next
            ' The columns shown are in the order of their VisibleIndex, the hidden ones after them.
            Dim n As Integer = 0
            bLoading = True
            Try
                For Each col As GridColumn In Columns.Where(Function(c) c.GridColumnIndex >= 0).OrderBy(Function(c) If(c.Visible, c.VisibleIndex, Integer.MaxValue)).ToList
                    If col.GridColumnIndex <> n Then col.MoveTo(n)
                    n += 1
                Next
                For Each c As DataGridViewColumn In oGrid.Columns
                    c.DisplayIndex = c.Index
                Next
            Finally
                bLoading = False
            End Try
            If oList IsNot Nothing Then LoadRows()
        End Sub

        Public Overrides Sub SetDataSource(ByVal value As Object)
            If oList IsNot Nothing Then RemoveHandler oList.ListChanged, AddressOf List_ListChanged
            If TypeOf oList Is BindingSource Then RemoveHandler CType(oList, BindingSource).PositionChanged, AddressOf List_PositionChanged
            oList = Nothing
            If TypeOf value Is DataTable Then value = CType(value, DataTable).DefaultView
            If TypeOf value Is IBindingList Then oList = CType(value, IBindingList)
            If oList IsNot Nothing Then AddHandler oList.ListChanged, AddressOf List_ListChanged
            If TypeOf oList Is BindingSource Then AddHandler CType(oList, BindingSource).PositionChanged, AddressOf List_PositionChanged
            LoadRows()
        End Sub

        ' The focused row follows the position of the BindingSource (its rows are the grid's, in order).
        Private Sub List_PositionChanged(ByVal sender As Object, ByVal e As EventArgs)
            Dim nPos As Integer = CType(oList, BindingSource).Position
            If Not bLoading AndAlso nPos >= 0 AndAlso nPos <> FocusedRowHandle Then FocusedRowHandle = nPos
        End Sub

        ' A subclass may colour a row; with EnableAppearanceFocusedRow off the focused row keeps
        ' its colours.
        Protected Overridable Sub OnRowStyle(ByVal dr As DataRow, ByVal style As DataGridViewCellStyle)
        End Sub

        ' A click on a check box is committed at once, as the user sees it.
        Private Sub Grid_CellContentClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
            If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 AndAlso TypeOf oGrid.Columns(e.ColumnIndex) Is DataGridViewCheckBoxColumn Then oGrid.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End Sub

        ' A list opens on the entry of its cell (Mono's editor keeps the last one chosen).
        Private Sub Grid_EditingControlShowing(ByVal sender As Object, ByVal e As DataGridViewEditingControlShowingEventArgs)
            Dim cb As ComboBox = TryCast(e.Control, ComboBox)
            If cb Is Nothing OrElse cb.ValueMember = "" Then Return
            Dim dr As DataRow = GetDataRow(oGrid.CurrentCell.RowIndex)
            Dim strField As String = oGrid.Columns(oGrid.CurrentCell.ColumnIndex).DataPropertyName
            If dr Is Nothing OrElse Not dr.Table.Columns.Contains(strField) OrElse IsDBNull(dr(strField)) Then cb.SelectedIndex = -1 Else cb.SelectedValue = dr(strField)
        End Sub

        Private Sub Grid_CellFormatting(ByVal sender As Object, ByVal e As DataGridViewCellFormattingEventArgs)
            If e.RowIndex < 0 Then Return
            ' A list shows the description of its code.
            Dim oDescr As Object = VoceLista(e.ColumnIndex, e.Value, False)
            If oDescr IsNot Nothing Then
                e.Value = oDescr
                e.FormattingApplied = True
            End If
            OnRowStyle(GetDataRow(e.RowIndex), e.CellStyle)
            If Not OptionsSelection.EnableAppearanceFocusedRow Then
                e.CellStyle.SelectionBackColor = e.CellStyle.BackColor
                e.CellStyle.SelectionForeColor = e.CellStyle.ForeColor
            End If
        End Sub

        ' Looks value up in the list of grid column nCol: a code gives its description, with
        ' bDescrizione a description gives its code; Nothing when there is no list or no such entry.
        Private Function VoceLista(ByVal nCol As Integer, ByVal value As Object, ByVal bDescrizione As Boolean) As Object
            Dim colCmb As DataGridViewComboBoxColumn = TryCast(oGrid.Columns(nCol), DataGridViewComboBoxColumn)
            If colCmb Is Nothing OrElse Not TypeOf colCmb.DataSource Is DataTable OrElse colCmb.DisplayMember = "" Then Return Nothing
            Dim drVoce As DataRow = CType(colCmb.DataSource, DataTable).Select(If(bDescrizione, colCmb.DisplayMember, colCmb.ValueMember) & " = '" & Convert.ToString(value).Replace("'", "''") & "'").LastOrDefault
            Return If(drVoce Is Nothing, Nothing, drVoce(If(bDescrizione, colCmb.ValueMember, colCmb.DisplayMember)))
        End Function

        ' The table whose rows are shown.
        Public ReadOnly Property DataTable As DataTable
            Get
                If oList Is Nothing Then Return Nothing
                Dim dv As DataView = TryCast(If(TypeOf oList Is BindingSource, CType(oList, BindingSource).List, oList), DataView)
                If dv Is Nothing Then Return Nothing
                Return dv.Table
            End Get
        End Property

        ' Fills the grid with the rows of the list, keeping the focused cell where it can.
        Public Sub LoadRows()
            If oGrid Is Nothing Then Return
            Dim nRow As Integer = If(oGrid.CurrentCell Is Nothing, -1, oGrid.CurrentCell.RowIndex)
            Dim nCol As Integer = If(oGrid.CurrentCell Is Nothing, -1, oGrid.CurrentCell.ColumnIndex)
            bLoading = True
            Try
                If oGrid.IsCurrentCellInEditMode Then oGrid.CancelEdit()
                oGrid.Rows.Clear()
                oRowChanged = Nothing
                If oList IsNot Nothing Then
                    For Each obj As Object In oList
                        Dim drv As DataRowView = TryCast(obj, DataRowView)
                        If drv Is Nothing OrElse drv.IsNew Then Continue For
                        Dim r As DataGridViewRow = oGrid.Rows(oGrid.Rows.Add())
                        r.Tag = drv.Row
                        FillRow(r)
                    Next
                End If
                If ShowNewItemRow AndAlso DataTable IsNot Nothing Then AddNewItemRow()
                If nRow >= 0 AndAlso oGrid.Rows.Count > 0 AndAlso nCol >= 0 AndAlso nCol < oGrid.Columns.Count AndAlso oGrid.Columns(nCol).Visible Then
                    oGrid.CurrentCell = oGrid.Rows(Math.Min(nRow, oGrid.Rows.Count - 1)).Cells(nCol)
                End If
            Finally
                bLoading = False
            End Try
            nFocusedRow = FocusedRowHandle
        End Sub

        Private Sub AddNewItemRow()
            Dim r As DataGridViewRow = oGrid.Rows(oGrid.Rows.Add())
            r.HeaderCell.Value = "*"
        End Sub

        ' Shows the values of the row behind a grid row.
        Private Sub FillRow(ByVal r As DataGridViewRow)
            Dim dr As DataRow = TryCast(r.Tag, DataRow)
            If dr Is Nothing OrElse dr.RowState = DataRowState.Deleted OrElse dr.RowState = DataRowState.Detached Then Return
            Dim bWasLoading As Boolean = bLoading
            bLoading = True
            For Each c As DataGridViewColumn In oGrid.Columns
                If c.DataPropertyName <> "" AndAlso dr.Table.Columns.Contains(c.DataPropertyName) Then
                    If oGrid.IsCurrentCellInEditMode AndAlso oGrid.CurrentCell.RowIndex = r.Index AndAlso oGrid.CurrentCell.ColumnIndex = c.Index Then Continue For
                    Dim value As Object = dr(c.DataPropertyName)
                    ' A check box with its own values shows them as checked or not.
                    If TypeOf c Is DataGridViewCheckBoxColumn AndAlso CType(c, DataGridViewCheckBoxColumn).TrueValue IsNot Nothing Then value = Equals(value, CType(c, DataGridViewCheckBoxColumn).TrueValue)
                    r.Cells(c.Index).Value = value
                End If
            Next
            bLoading = bWasLoading
        End Sub

        Private Sub List_ListChanged(ByVal sender As Object, ByVal e As ListChangedEventArgs)
            If bLoading Then Return
            If e.ListChangedType = ListChangedType.ItemChanged AndAlso e.NewIndex >= 0 AndAlso e.NewIndex < oList.Count Then
                Dim drv As DataRowView = TryCast(oList(e.NewIndex), DataRowView)
                If drv IsNot Nothing Then
                    For Each r As DataGridViewRow In oGrid.Rows
                        If r.Tag Is drv.Row Then
                            FillRow(r)
                            Return
                        End If
                    Next
                End If
            End If
            LoadRows()
        End Sub

        ' Data rows shown, without the row for new entries.
        Public ReadOnly Property RowCount As Integer
            Get
                If oGrid Is Nothing Then Return 0
                Return oGrid.Rows.Cast(Of DataGridViewRow).Count(Function(r) r.Tag IsNot Nothing)
            End Get
        End Property

        Public Property FocusedRowHandle As Integer
            Get
                ' While a row is checked it is the focused one, whatever cell was clicked.
                If nValidatingRow >= 0 Then Return nValidatingRow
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
                If oGrid Is Nothing OrElse value Is Nothing OrElse value.GridColumnIndex < 0 OrElse Not value.Visible Then Return
                Dim nRow As Integer = If(oGrid.CurrentCell Is Nothing, 0, oGrid.CurrentCell.RowIndex)
                If nRow < oGrid.Rows.Count Then oGrid.CurrentCell = oGrid.Rows(nRow).Cells(value.GridColumnIndex)
            End Set
        End Property

        ' The value being typed in the focused cell, or its value when no editor is open.
        Public ReadOnly Property EditingValue As Object
            Get
                If oGrid Is Nothing OrElse oGrid.CurrentCell Is Nothing Then Return Nothing
                If oGrid.IsCurrentCellInEditMode Then
                    If TypeOf oGrid.EditingControl Is ComboBox Then Return CType(oGrid.EditingControl, ComboBox).SelectedValue
                    Return oGrid.EditingControl.Text
                End If
                Return oGrid.CurrentCell.Value
            End Get
        End Property

        Public Function GetDataRow(ByVal rowHandle As Integer) As DataRow
            If oGrid Is Nothing OrElse rowHandle < 0 OrElse rowHandle >= oGrid.Rows.Count Then Return Nothing
            Dim dr As DataRow = TryCast(oGrid.Rows(rowHandle).Tag, DataRow)
            If dr Is Nothing OrElse dr.RowState = DataRowState.Deleted OrElse dr.RowState = DataRowState.Detached Then Return Nothing
            Return dr
        End Function

        Public Function GetFocusedDataRow() As DataRow
            Return GetDataRow(FocusedRowHandle)
        End Function

        Public Function GetFocusedRowCellValue(ByVal column As Object) As Object
            Dim col As GridColumn = ResolveColumn(column)
            Dim dr As DataRow = GetFocusedDataRow()
            Dim strField As String = If(col Is Nothing, CStr(column), col.FieldName)
            If dr IsNot Nothing AndAlso dr.Table.Columns.Contains(strField) Then Return dr(strField)
            If col IsNot Nothing AndAlso col.GridColumnIndex >= 0 AndAlso FocusedRowHandle >= 0 Then Return oGrid.Rows(FocusedRowHandle).Cells(col.GridColumnIndex).Value
            Return Nothing
        End Function

        ' Sets a value of the focused row as if it had been typed.
        Public Sub SetFocusedRowCellValue(ByVal column As Object, ByVal value As Object)
            Dim col As GridColumn = ResolveColumn(column)
            If col IsNot Nothing AndAlso col.GridColumnIndex >= 0 AndAlso FocusedRowHandle >= 0 Then
                oGrid.Rows(FocusedRowHandle).Cells(col.GridColumnIndex).Value = value
                Return
            End If
            Dim dr As DataRow = GetFocusedDataRow()
            If dr IsNot Nothing Then dr(If(col Is Nothing, CStr(column), col.FieldName)) = If(value, DBNull.Value)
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

        ' A value typed (or chosen) in a cell goes into its row; in the row for new entries it
        ' adds the row to the table first.
        Private Sub Grid_CellValueChanged(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
            If bLoading OrElse e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim r As DataGridViewRow = oGrid.Rows(e.RowIndex)
            Dim strField As String = oGrid.Columns(e.ColumnIndex).DataPropertyName
            Dim dtt As DataTable = DataTable
            Dim dr As DataRow = TryCast(r.Tag, DataRow)
            If dtt Is Nothing OrElse strField = "" OrElse Not dtt.Columns.Contains(strField) Then Return
            Dim value As Object = r.Cells(e.ColumnIndex).Value
            ' A list gives back the description chosen: the row stores its code.
            Dim oCod As Object = VoceLista(e.ColumnIndex, value, True)
            If oCod IsNot Nothing Then value = oCod
            ' A check box with its own values stores them.
            Dim colChk As DataGridViewCheckBoxColumn = TryCast(oGrid.Columns(e.ColumnIndex), DataGridViewCheckBoxColumn)
            If colChk IsNot Nothing AndAlso colChk.TrueValue IsNot Nothing AndAlso TypeOf value Is Boolean Then value = If(CBool(value), colChk.TrueValue, colChk.FalseValue)
            ' A value that cannot be converted, or one that AcceptValue refuses, is silently
            ' replaced by the row's value, while DevExpress keeps the editor open and reports the
            ' invalid value.
            Try
                value = ConvertValue(value, dtt.Columns(strField).DataType)
            Catch ex As FormatException
                FillRow(r)
                Return
            End Try
            Dim col As GridColumn = ColumnOf(e.ColumnIndex)
            If col IsNot Nothing AndAlso Not col.AcceptValue(value) Then
                FillRow(r)
                Return
            End If
            bLoading = True
            Try
                If dr Is Nothing Then
                    dr = dtt.NewRow
                    dr(strField) = value
                    dtt.Rows.Add(dr)
                    r.Tag = dr
                    r.HeaderCell.Value = Nothing
                    If ShowNewItemRow Then AddNewItemRow()
                Else
                    dr(strField) = value
                End If
                FillRow(r)
            Finally
                bLoading = False
            End Try
            oRowChanged = r
            If col IsNot Nothing Then OnCellValueChanged(New CellValueChangedEventArgs(e.RowIndex, col, value))
        End Sub

        Private Shared Function ConvertValue(ByVal value As Object, ByVal tp As Type) As Object
            If value Is Nothing OrElse IsDBNull(value) Then Return DBNull.Value
            If tp Is GetType(String) OrElse tp Is value.GetType Then Return If(tp Is GetType(String), Convert.ToString(value), value)
            Dim strVal As String = Convert.ToString(value).Trim
            If strVal = "" Then Return DBNull.Value
            If tp Is GetType(Boolean) Then Return strVal = "1" OrElse strVal = "-1" OrElse strVal.ToLower = "true"
            If tp Is GetType(Date) Then Return Date.Parse(strVal, Globalization.CultureInfo.CurrentCulture)
            Return Convert.ChangeType(Decimal.Parse(strVal, Globalization.NumberStyles.Any, Globalization.CultureInfo.CurrentCulture), tp)
        End Function

        ' A changed row is checked before another row takes the focus; a refusal keeps it, and gives
        ' the keyboard back to the grid once the refusal's message box is closed.
        Private Function ValidateChangedRow() As Boolean
            If oRowChanged Is Nothing OrElse oRowChanged.Index < 0 Then Return True
            Dim args As New RowAllowEventArgs(oRowChanged.Index)
            nValidatingRow = oRowChanged.Index
            Try
                OnValidateRow(args)
            Finally
                nValidatingRow = -1
            End Try
            ' A refused row shows no message here; DevExpress by default shows its own error
            ' dialog for an invalid row unless its InvalidRowException handling changes that.
            If args.Allow Then oRowChanged = Nothing Else oGrid.BeginInvoke(New Func(Of Boolean)(AddressOf oGrid.Focus))
            Return args.Allow
        End Function

        Private Sub Grid_CurrentCellChanged(ByVal sender As Object, ByVal e As EventArgs)
            If bLoading OrElse bReturning Then Return
            Dim nNew As Integer = FocusedRowHandle
            If nNew = nFocusedRow OrElse nNew < 0 Then Return
            If oRowChanged IsNot Nothing AndAlso oRowChanged.Index = nFocusedRow AndAlso Not ValidateChangedRow() Then
                bReturning = True
                Try
                    oGrid.CurrentCell = oRowChanged.Cells(oGrid.CurrentCell.ColumnIndex)
                Finally
                    bReturning = False
                End Try
                Return
            End If
            Dim nPrev As Integer = nFocusedRow
            nFocusedRow = nNew
            If oList IsNot Nothing AndAlso TypeOf oList Is BindingSource AndAlso GetDataRow(nNew) IsNot Nothing Then
                Dim bs As BindingSource = CType(oList, BindingSource)
                For i As Integer = 0 To bs.Count - 1
                    If TypeOf bs(i) Is DataRowView AndAlso CType(bs(i), DataRowView).Row Is GetDataRow(nNew) Then bs.Position = i
                Next
            End If
            OnFocusedRowChanged(New FocusedRowChangedEventArgs(nPrev, nNew))
        End Sub

        Private Sub Grid_Validating(ByVal sender As Object, ByVal e As CancelEventArgs)
            If oGrid.IsCurrentCellInEditMode Then oGrid.EndEdit()
            If Not ValidateChangedRow() Then e.Cancel = True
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
        ' A column is hidden until it is made visible, as in the designer code.
        Private bVisible As Boolean
        Public Property View As GridView
        ''' <summary>
        ''' In DevExpress, Visible is true exactly when VisibleIndex is 0 or more, and setting
        ''' either changes the other. Here the two are separate, and a new VisibleIndex reorders the
        ''' grid columns only at the next SyncColumns.
        ''' </summary>
        Public Property VisibleIndex As Integer
        Public Property FilterMode As ColumnFilterMode = ColumnFilterMode.Value
        ''' <summary>
        ''' AppearanceCell is never applied to the grid column's cell style here, while DevExpress
        ''' paints the column's cells with it.
        ''' </summary>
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

        ' Whether a value typed in the column may go into the row.
        Public Overridable Function AcceptValue(ByVal value As Object) As Boolean
            Return True
        End Function

        ' Puts the grid column at position n of the grid.
        Friend Sub MoveTo(ByVal n As Integer)
            Dim grid As DataGridView = oGridCol.DataGridView
            grid.Columns.Remove(oGridCol)
            grid.Columns.Insert(n, oGridCol)
        End Sub

        ' Replaces the grid column, e.g. after the editor kind changed.
        Public Sub Rebuild()
            If oGridCol IsNot Nothing AndAlso oGridCol.DataGridView IsNot Nothing Then oGridCol.DataGridView.Columns.Remove(oGridCol)
            oGridCol = Nothing
            Sync()
        End Sub

        Public Sub Sync()
            If View Is Nothing OrElse View.GridControl Is Nothing Then Return
            Dim grid As GridControl = View.GridControl
            Dim bNew As Boolean = oGridCol Is Nothing OrElse oGridCol.DataGridView Is Nothing
            If bNew Then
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
            ' AllowEdit off and ReadOnly on both make the grid column read-only here; in
            ' DevExpress, AllowEdit off keeps the editor from opening, while ReadOnly opens it but
            ' refuses changes.
            oGridCol.ReadOnly = Not IsEditable()
            ' Every column is made not sortable whatever OptionsColumn.AllowSort holds, while
            ' DevExpress by default sorts a column when its header is clicked.
            oGridCol.SortMode = DataGridViewColumnSortMode.NotSortable
            If bNew Then View.LoadRows()
        End Sub
    End Class

End Namespace
