' Stand-in for DevExpress.XtraGrid: GridControl is a DataGridView bound to the DataSource (DataTable or DataView), with an
' auto-filter row of text boxes above it (applied as the DataView's RowFilter) and a footer with the column summaries.
' The GridView holds the columns and options and reads and writes rows through the DataView (row handle = row index).
Imports System.ComponentModel
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Namespace DevExpress.XtraGrid
    Public Enum ColumnSortMode
        [Default]
        Value
        DisplayText
        Custom
    End Enum

    Partial Public Class GridSummaryItem
        Public Property SummaryType As DevExpress.Data.SummaryItemType
        Public Property FieldName As String = ""
        Public Property DisplayFormat As String = ""
    End Class

    Partial Public Class GridColumnSummaryItem
        Inherits GridSummaryItem
        Public Sub New()
        End Sub
        Public Sub New(summaryType As DevExpress.Data.SummaryItemType, fieldName As String, displayFormat As String)
            Me.SummaryType = summaryType : Me.FieldName = fieldName : Me.DisplayFormat = displayFormat
        End Sub
    End Class

    ' A FormatConditionRuleValue rule: rows (or cells) whose Column value meets Condition/Value1 get its Appearance.
    Partial Public Class GridFormatRule
        Public Property Name As String = ""
        Public Property Column As GridColumn
        Public Property ApplyToRow As Boolean
        Public Property Rule As DevExpress.XtraEditors.FormatConditionRuleBase
    End Class

    Partial Public Class GridControl
        Inherits Panel
        Implements ISupportInitialize
        Friend ReadOnly Grid As New InnerGrid(Me)
        Friend ReadOnly FilterRow As New Panel With {.Dock = DockStyle.Top, .Height = 24, .Visible = False}
        Friend ReadOnly Footer As New FooterPanel With {.Dock = DockStyle.Bottom, .Height = 26, .Visible = False, .BorderStyle = BorderStyle.FixedSingle}
        Friend ReadOnly NewRow As New Label With {.Height = 24, .Visible = False, .BorderStyle = BorderStyle.FixedSingle, .TextAlign = ContentAlignment.MiddleCenter, .Cursor = Cursors.Hand, .ForeColor = SystemColors.GrayText, .BackColor = SystemColors.Window}
        Private _ds As Object, _view As BaseView, watched As DataView
        Public ReadOnly Property ViewCollection As New ItemList(Of BaseView)
        Public ReadOnly Property RepositoryItems As New ItemList(Of DevExpress.XtraEditors.Repository.RepositoryItem)

        Public Sub New()
            Controls.Add(Grid)
            Controls.Add(NewRow)
            Controls.Add(FilterRow)
            Controls.Add(Footer)
            Grid.BringToFront()
            AddHandler Footer.Paint, Sub(s, e) View?.PaintFooter(e.Graphics)
            AddHandler NewRow.Click, Sub() View?.AddNewRow()
        End Sub

        Public Property DataSource As Object
            Get
                Return _ds
            End Get
            Set(value As Object)
                _ds = value
                Bind()
            End Set
        End Property

        Public Property MainView As BaseView
            Get
                Return _view
            End Get
            Set(value As BaseView)
                _view = value
                If value IsNot Nothing AndAlso value.GridControl IsNot Me Then value.GridControl = Me
                Bind()
            End Set
        End Property

        Friend ReadOnly Property View As GridView
            Get
                Return TryCast(_view, GridView)
            End Get
        End Property

        Friend Sub Bind()
            Dim v = View
            If v Is Nothing Then Return
            Grid.DataSource = Nothing
            Grid.Columns.Clear()
            Dim dv = v.DataSource
            For Each c In v.Columns
                Dim isBool = dv IsNot Nothing AndAlso dv.Table.Columns.Contains(c.FieldName) AndAlso dv.Table.Columns(c.FieldName).DataType Is GetType(Boolean)
                Dim dc As DataGridViewColumn = If(isBool OrElse TypeOf c.ColumnEdit Is DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit, New DataGridViewCheckBoxColumn(), CType(New DataGridViewTextBoxColumn(), DataGridViewColumn))
                dc.Name = If(c.Name <> "", c.Name, c.FieldName)
                If dv IsNot Nothing AndAlso dv.Table.Columns.Contains(c.FieldName) Then dc.DataPropertyName = c.FieldName
                dc.Tag = c
                If c.Width > 0 Then dc.Width = c.Width
                c.GridColumn = dc
                Grid.Columns.Add(dc)
            Next
            If dv IsNot Nothing AndAlso v.SortInfo.Count > 0 Then
                ' The sort order comes from SortInfo only here, when the grid binds, so entries
                ' added to SortInfo later take no effect until the next bind. DevExpress re-sorts
                ' the view as soon as SortInfo changes.
                dv.Sort = String.Join(", ", v.SortInfo.Select(Function(s) "[" & s.Column.FieldName & "]" & If(s.SortOrder = DevExpress.Data.ColumnSortOrder.Descending, " DESC", "")))
            End If
            Grid.DataSource = _ds
            If watched IsNot Nothing Then RemoveHandler watched.ListChanged, AddressOf ListChanged
            watched = dv
            If dv IsNot Nothing Then AddHandler dv.ListChanged, AddressOf ListChanged
            v.Sync()
            v.BuildFilterRow()
        End Sub

        ' A row added to the data source gets the focus (and so the editors bound to the same source) when the view asks so.
        Private Sub ListChanged(sender As Object, e As ListChangedEventArgs)
            If e.ListChangedType = ListChangedType.ItemAdded AndAlso View IsNot Nothing AndAlso View.OptionsNavigation.AutoFocusNewRow Then View.FocusedRowHandle = e.NewIndex
            Footer.Invalidate()
        End Sub

        Friend Sub RaiseKeyDown(e As KeyEventArgs)
            OnKeyDown(e)
        End Sub
        Friend Sub RaisePreviewKeyDown(e As PreviewKeyDownEventArgs)
            OnPreviewKeyDown(e)
        End Sub
        Friend Sub RaiseDoubleClick(e As EventArgs)
            OnDoubleClick(e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Friend Class FooterPanel
        Inherits Panel
        Public Sub New()
            DoubleBuffered = True
        End Sub
    End Class

    ' The DataGridView underneath: passes its keys and double clicks on to the GridControl's own events, as the real grid does.
    Friend Class InnerGrid
        Inherits DataGridView
        Private ReadOnly owner As GridControl
        Public Sub New(owner As GridControl)
            Me.owner = owner
            Dock = DockStyle.Fill
            AutoGenerateColumns = False
            AllowUserToDeleteRows = False
            AllowUserToResizeRows = False
            MultiSelect = False
            BackgroundColor = SystemColors.Window
            RowHeadersWidth = 24
        End Sub
        Protected Overrides Sub OnPreviewKeyDown(e As PreviewKeyDownEventArgs)
            MyBase.OnPreviewKeyDown(e)
            owner.RaisePreviewKeyDown(e)
        End Sub
        Protected Overrides Function ProcessDialogKey(keyData As Keys) As Boolean
            If keyData = Keys.Enter Then
                If IsCurrentCellInEditMode Then EndEdit() Else owner.RaiseKeyDown(New KeyEventArgs(keyData))
                Return True
            End If
            Return MyBase.ProcessDialogKey(keyData)
        End Function
        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            owner.RaiseKeyDown(e)
            If e.Handled OrElse (e.KeyCode = Keys.Enter AndAlso Not IsCurrentCellInEditMode) Then Return
            MyBase.OnKeyDown(e)
        End Sub
        Protected Overrides Sub OnDoubleClick(e As EventArgs)
            MyBase.OnDoubleClick(e)
            owner.RaiseDoubleClick(e)
        End Sub
        Protected Overrides Sub OnDataError(displayErrorDialogIfNoHandler As Boolean, e As DataGridViewDataErrorEventArgs)
            e.ThrowException = False
        End Sub
        Protected Overrides Sub OnCellFormatting(e As DataGridViewCellFormattingEventArgs)
            MyBase.OnCellFormatting(e)
            owner?.View?.FormatCell(e)
        End Sub
        Protected Overrides Sub OnColumnWidthChanged(e As DataGridViewColumnEventArgs)
            MyBase.OnColumnWidthChanged(e)
            owner?.View?.LayoutFilterRow()
        End Sub
        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            owner?.View?.LayoutFilterRow()
        End Sub
        Protected Overrides Sub OnColumnDisplayIndexChanged(e As DataGridViewColumnEventArgs)
            MyBase.OnColumnDisplayIndexChanged(e)
            owner?.View?.LayoutFilterRow()
        End Sub
        Protected Overrides Sub OnScroll(e As ScrollEventArgs)
            MyBase.OnScroll(e)
            owner?.View?.LayoutFilterRow()
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Columns
    Partial Public Class OptionsColumn
        Public Property AllowEdit As Boolean = True
        Public Property AllowFocus As Boolean = True
        Public Property FixedWidth As Boolean
    End Class

    Partial Public Class OptionsColumnFilter
        Public Property AllowFilter As Boolean = True
    End Class

    Partial Public Class GridColumn
        Inherits Component
        Private _caption As String = "", _visible As Boolean, _index As Integer = -1, _width As Integer
        Friend View As GridView
        Friend GridColumn As DataGridViewColumn
        Public Property Name As String = ""
        Public Property FieldName As String = ""
        Public Property Tag As Object
        Public Property ColumnEdit As DevExpress.XtraEditors.Repository.RepositoryItem
        Public Property SortMode As ColumnSortMode
        Public Property UnboundType As DevExpress.Data.UnboundColumnType
        Public ReadOnly Property DisplayFormat As New DevExpress.Utils.FormatInfo
        Public ReadOnly Property AppearanceCell As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property OptionsColumn As New OptionsColumn
        Public ReadOnly Property OptionsFilter As New OptionsColumnFilter
        Public ReadOnly Property Summary As New ItemList(Of GridSummaryItem)

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = value : View?.Sync()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                If value AndAlso Not _visible Then
                    _index = If(View Is Nothing, 0, View.Columns.Where(Function(c) c._visible).Select(Function(c) c._index + 1).DefaultIfEmpty(0).Max())
                ElseIf Not value Then
                    _index = -1
                End If
                _visible = value
                View?.Sync()
                View?.BuildFilterRow()
            End Set
        End Property

        Public Property VisibleIndex As Integer
            Get
                Return _index
            End Get
            Set(value As Integer)
                _index = value : _visible = value >= 0
                View?.Sync()
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return If(GridColumn IsNot Nothing, GridColumn.Width, _width)
            End Get
            Set(value As Integer)
                _width = value
                If GridColumn IsNot Nothing Then GridColumn.Width = value
            End Set
        End Property
    End Class

    Partial Public Class GridColumnCollection
        Inherits ItemList(Of GridColumn)
        Default Public Overloads ReadOnly Property Item(fieldName As String) As GridColumn
            Get
                Return Me.FirstOrDefault(Function(c) String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
    End Class

    Partial Public Class GridColumnSortInfo
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property SortOrder As DevExpress.Data.ColumnSortOrder
        Public Sub New(column As GridColumn, sortOrder As DevExpress.Data.ColumnSortOrder)
            Me.Column = column : Me.SortOrder = sortOrder
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Base
    Partial Public Class BaseView
        Inherits Component
        Implements ISupportInitialize
        Private _grid As GridControl
        Public Property Name As String = ""
        Public Property GridControl As GridControl
            Get
                Return _grid
            End Get
            Set(value As GridControl)
                _grid = value
                If value IsNot Nothing AndAlso value.MainView Is Nothing Then value.MainView = Me
            End Set
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Partial Public Class ViewFilter
        Public Property Expression As String = ""
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Grid
    Public Enum NewItemRowPosition
        None
        Top
        Bottom
    End Enum
    Public Enum DrawFocusRectStyle
        None
        CellFocus
        RowFocus
        RowFullFocus
    End Enum

    Public Delegate Sub InitNewRowEventHandler(sender As Object, e As InitNewRowEventArgs)
    Partial Public Class InitNewRowEventArgs
        Inherits EventArgs
        Public ReadOnly Property RowHandle As Integer
        Public Sub New(rowHandle As Integer)
            Me.RowHandle = rowHandle
        End Sub
    End Class

    Partial Public Class FooterCellInfoArgs
        Public Property DisplayText As String = ""
        Public Property Value As Object
    End Class

    Public Delegate Sub FooterCellCustomDrawEventHandler(sender As Object, e As FooterCellCustomDrawEventArgs)
    Partial Public Class FooterCellCustomDrawEventArgs
        Inherits EventArgs
        Public Property Handled As Boolean
        Public ReadOnly Property Appearance As DevExpress.Utils.AppearanceObject
        Public ReadOnly Property Cache As DevExpress.Utils.Drawing.GraphicsCache
        Public ReadOnly Property Bounds As Rectangle
        Public ReadOnly Property Info As FooterCellInfoArgs
        Public ReadOnly Property Column As GridColumn
        Public Sub New(cache As DevExpress.Utils.Drawing.GraphicsCache, bounds As Rectangle, column As GridColumn, appearance As DevExpress.Utils.AppearanceObject, info As FooterCellInfoArgs)
            Me.Cache = cache : Me.Bounds = bounds : Me.Column = column : Me.Appearance = appearance : Me.Info = info
        End Sub
    End Class

    Partial Public Class GridOptionsBehavior
        Public Property Editable As Boolean = True
        Public Property AllowAddRows As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
        Public Property AllowDeleteRows As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
        Public Property AlignGroupSummaryInGroupRow As DevExpress.Utils.DefaultBoolean
        Public Property AllowFixedGroups As DevExpress.Utils.DefaultBoolean
        Public Property AllowGroupExpandAnimation As DevExpress.Utils.DefaultBoolean
        Public Property SummariesIgnoreNullValues As Boolean
    End Class
    Partial Public Class GridOptionsCustomization
        Public Property AllowColumnMoving As Boolean = True
        Public Property AllowFilter As Boolean = True
        Public Property AllowGroup As Boolean = True
        Public Property AllowQuickHideColumns As Boolean = True
    End Class
    Partial Public Class GridOptionsFilter
        Public Property AllowAutoFilterConditionChange As DevExpress.Utils.DefaultBoolean
    End Class
    Partial Public Class GridOptionsMenu
        Public Property EnableColumnMenu As Boolean = True
        Public Property EnableFooterMenu As Boolean = True
        Public Property EnableGroupPanelMenu As Boolean = True
        Public Property ShowAutoFilterRowItem As Boolean = True
        Public Property ShowDateTimeGroupIntervalItems As Boolean = True
        Public Property ShowGroupSortSummaryItems As Boolean = True
        Public Property ShowSplitItem As Boolean = True
    End Class
    Partial Public Class GridOptionsNavigation
        Public Property AutoFocusNewRow As Boolean
    End Class
    Partial Public Class GridOptionsSelection
        Public Property EnableAppearanceFocusedCell As Boolean = True
    End Class
    Partial Public Class GridOptionsView
        Friend View As GridView
        Private _newRow As NewItemRowPosition, _filterRow As Boolean, _footer As Boolean, _indicator As Boolean = True
        Public Property ShowDetailButtons As Boolean = True
        Public Property ShowGroupExpandCollapseButtons As Boolean = True
        Public Property ShowGroupPanel As Boolean = True
        Public Property NewItemRowPosition As NewItemRowPosition
            Get
                Return _newRow
            End Get
            Set(value As NewItemRowPosition)
                _newRow = value : View.Sync()
            End Set
        End Property
        Public Property ShowAutoFilterRow As Boolean
            Get
                Return _filterRow
            End Get
            Set(value As Boolean)
                _filterRow = value : View.Sync()
            End Set
        End Property
        Public Property ShowFooter As Boolean
            Get
                Return _footer
            End Get
            Set(value As Boolean)
                _footer = value : View.Sync()
            End Set
        End Property
        Public Property ShowIndicator As Boolean
            Get
                Return _indicator
            End Get
            Set(value As Boolean)
                _indicator = value : View.Sync()
            End Set
        End Property
    End Class

    Partial Public Class GridViewAppearances
        Public ReadOnly Property FooterPanel As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property HeaderPanel As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property Row As New DevExpress.Utils.AppearanceObject
    End Class

    Partial Public Class GridView
        Inherits BaseView
        Public Const InvalidRowHandle As Integer = Integer.MinValue
        Private _filter As String = "", pending As DataRow
        Public Event InitNewRow As InitNewRowEventHandler
        Public Event CustomDrawFooterCell As FooterCellCustomDrawEventHandler
        Public ReadOnly Property Columns As New GridColumnCollection With {.OnAdd = AddressOf ColumnAdded}
        Public ReadOnly Property SortInfo As New ItemList(Of GridColumnSortInfo)
        Public ReadOnly Property FormatRules As New ItemList(Of GridFormatRule)
        Public ReadOnly Property Appearance As New GridViewAppearances
        Public ReadOnly Property OptionsBehavior As New GridOptionsBehavior
        Public ReadOnly Property OptionsCustomization As New GridOptionsCustomization
        Public ReadOnly Property OptionsFilter As New GridOptionsFilter
        Public ReadOnly Property OptionsMenu As New GridOptionsMenu
        Public ReadOnly Property OptionsNavigation As New GridOptionsNavigation
        Public ReadOnly Property OptionsSelection As New GridOptionsSelection
        Public ReadOnly Property OptionsView As New GridOptionsView With {.View = Me}
        Public Property FocusRectStyle As DrawFocusRectStyle
        Public Property GroupPanelText As String = ""
        Private _newRowText As String = ""
        Public Property NewItemRowText As String
            Get
                Return _newRowText
            End Get
            Set(value As String)
                _newRowText = value : Sync()
            End Set
        End Property
        Public Property ActiveFilterEnabled As Boolean = True

        Private Sub ColumnAdded(c As GridColumn)
            c.View = Me
        End Sub

        Private ReadOnly Property Grid As DataGridView
            Get
                Return GridControl?.Grid
            End Get
        End Property

        ' The rows the view shows: the DataTable's default view, or the DataView given as DataSource.
        Public ReadOnly Property DataSource As DataView
            Get
                ' Any data source other than a DataTable or DataView, such as a List or a
                ' BindingSource, gives Nothing here. Row reads, cell writes, deletes and the new
                ' item row then do nothing. DevExpress grids bind any IList or IListSource.
                Dim ds = GridControl?.DataSource
                If TypeOf ds Is DataTable Then Return CType(ds, DataTable).DefaultView
                Return TryCast(ds, DataView)
            End Get
        End Property

        Public ReadOnly Property RowCount As Integer
            Get
                Return If(DataSource?.Count, 0) + If(pending Is Nothing, 0, 1)
            End Get
        End Property

        Public ReadOnly Property DataRowCount As Integer
            Get
                Return RowCount
            End Get
        End Property

        Public Property FocusedRowHandle As Integer
            Get
                Dim g = Grid
                If g Is Nothing Then Return InvalidRowHandle
                If g.CurrentCellAddress.Y >= 0 Then Return g.CurrentCellAddress.Y
                If g.BindingContext IsNot Nothing AndAlso g.DataSource IsNot Nothing Then
                    Dim p = g.BindingContext(g.DataSource).Position
                    If p >= 0 Then Return p
                End If
                Return InvalidRowHandle
            End Get
            Set(value As Integer)
                Dim g = Grid
                If g Is Nothing OrElse value < 0 OrElse value >= g.Rows.Count Then Return
                Dim col = g.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).FirstOrDefault()
                If col IsNot Nothing Then g.CurrentCell = g.Rows(value).Cells(col.Index)
                If g.BindingContext IsNot Nothing AndAlso g.DataSource IsNot Nothing Then g.BindingContext(g.DataSource).Position = value
            End Set
        End Property

        Private Function RowView(rowHandle As Integer) As DataRowView
            Dim dv = DataSource
            If dv Is Nothing OrElse rowHandle < 0 OrElse rowHandle >= dv.Count Then Return Nothing
            Return dv(rowHandle)
        End Function

        Public Function GetDataRow(rowHandle As Integer) As DataRow
            If pending IsNot Nothing AndAlso rowHandle = DataSource.Count Then Return pending
            Return RowView(rowHandle)?.Row
        End Function

        Public Function GetRowCellValue(rowHandle As Integer, fieldName As String) As Object
            Dim r = GetDataRow(rowHandle)
            If r Is Nothing OrElse Not r.Table.Columns.Contains(fieldName) Then Return Nothing
            Return r(fieldName)
        End Function

        Public Sub SetRowCellValue(rowHandle As Integer, fieldName As String, value As Object)
            Dim r = GetDataRow(rowHandle)
            ' This stub only writes the row, storing a null value as DBNull, and repaints the
            ' footer. DevExpress's SetRowCellValue also raises CellValueChanged, and this view has
            ' no such event.
            If r IsNot Nothing Then r(fieldName) = If(value, DBNull.Value)
            GridControl?.Footer.Invalidate()
        End Sub

        Public Function GetFocusedDataRow() As DataRow
            Return GetDataRow(FocusedRowHandle)
        End Function

        Public Sub DeleteRow(rowHandle As Integer)
            RowView(rowHandle)?.Delete()
        End Sub

        Public Sub BestFitColumns()
            Grid?.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
            LayoutFilterRow()
        End Sub

        ' The new item row: a new row (handle = the row count before it) that InitNewRow fills, then added to the table
        ' and focused for typing.
        Friend Sub AddNewRow()
            Dim dv = DataSource
            If dv Is Nothing Then Return
            pending = dv.Table.NewRow()
            Dim r = pending
            Try
                ' Handlers get the current row count as the handle, and the row is not yet in the
                ' table while they run; GetDataRow returns it by matching that count to pending.
                ' DevExpress passes GridControl.NewItemRowHandle, a negative constant, instead.
                RaiseEvent InitNewRow(Me, New InitNewRowEventArgs(dv.Count))
            Finally
                pending = Nothing
            End Try
            dv.Table.Rows.Add(r)
            For i = 0 To dv.Count - 1
                If dv(i).Row Is r Then FocusedRowHandle = i
            Next
            Grid.Focus()
            Grid.BeginEdit(True)
        End Sub

        ' Applies the columns' captions, visibility, order, widths, formats and the view's options to the grid.
        Friend Sub Sync()
            Dim g = Grid
            If g Is Nothing OrElse g.Columns.Count = 0 Then Return
            Dim order = Columns.Where(Function(c) c.Visible AndAlso c.GridColumn IsNot Nothing).OrderBy(Function(c) c.VisibleIndex).ToList()
            For Each c In Columns
                Dim dc = c.GridColumn
                If dc Is Nothing Then Continue For
                dc.HeaderText = If(c.Caption <> "", c.Caption, c.FieldName)
                dc.Visible = c.Visible
                dc.ReadOnly = Not c.OptionsColumn.AllowEdit
                dc.DefaultCellStyle.Format = c.DisplayFormat.FormatString
                Select Case c.AppearanceCell.TextOptions.HAlignment
                    Case DevExpress.Utils.HorzAlignment.Center : dc.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    Case DevExpress.Utils.HorzAlignment.Far : dc.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                End Select
                If c.AppearanceCell.Options.UseBackColor Then dc.DefaultCellStyle.BackColor = c.AppearanceCell.BackColor
            Next
            ' Mono's DataGridView re-sorts its columns by DisplayIndex after each change, in no set order on a tie: so each shown
            ' column in turn, by VisibleIndex, is sent past the last one.
            For i = 0 To order.Count - 1
                order(i).GridColumn.DisplayIndex = g.Columns.Count + i
            Next
            g.ReadOnly = Not OptionsBehavior.Editable
            g.SelectionMode = If(OptionsBehavior.Editable, DataGridViewSelectionMode.CellSelect, DataGridViewSelectionMode.FullRowSelect)
            g.AllowUserToAddRows = False
            With GridControl.NewRow
                ' The new item row is a clickable label docked above or below the grid, not a row
                ' inside the grid as in DevExpress. It shows only when the view is editable, a
                ' position other than None is set, and AllowAddRows is not False.
                .Visible = OptionsBehavior.Editable AndAlso OptionsView.NewItemRowPosition <> NewItemRowPosition.None AndAlso OptionsBehavior.AllowAddRows <> DevExpress.Utils.DefaultBoolean.False
                .Dock = If(OptionsView.NewItemRowPosition = NewItemRowPosition.Top, DockStyle.Top, DockStyle.Bottom)
                .Text = If(NewItemRowText <> "", NewItemRowText, "Click here to add a new row")
            End With
            g.RowHeadersVisible = OptionsView.ShowIndicator
            If Appearance.Row.HasFont Then g.DefaultCellStyle.Font = Appearance.Row.Font
            If Appearance.HeaderPanel.HasFont Then g.ColumnHeadersDefaultCellStyle.Font = Appearance.HeaderPanel.Font
            GridControl.FilterRow.Visible = OptionsView.ShowAutoFilterRow
            GridControl.Footer.Visible = OptionsView.ShowFooter
            GridControl.Footer.Height = Appearance.FooterPanel.Font.Height + 10
            GridControl.Footer.Invalidate()
            LayoutFilterRow()
        End Sub

        ' Shows lookup columns by their display member and applies the format rules.
        Friend Sub FormatCell(e As DataGridViewCellFormattingEventArgs)
            Dim c = TryCast(Grid.Columns(e.ColumnIndex).Tag, GridColumn)
            If c IsNot Nothing AndAlso TypeOf c.ColumnEdit Is RepositoryItemLookUpEdit Then
                Dim t = LookupText(CType(c.ColumnEdit, RepositoryItemLookUpEdit), e.Value)
                If t IsNot Nothing Then e.Value = t : e.FormattingApplied = True
            End If
            Dim r = RowView(e.RowIndex)
            If r Is Nothing Then Return
            For Each fr In FormatRules
                Dim rule = TryCast(fr.Rule, DevExpress.XtraEditors.FormatConditionRuleValue)
                If fr.Column Is Nothing OrElse rule Is Nothing OrElse (Not fr.ApplyToRow AndAlso fr.Column IsNot c) Then Continue For
                If Not r.DataView.Table.Columns.Contains(fr.Column.FieldName) Then Continue For
                If Not RuleMet(rule, r(fr.Column.FieldName)) Then Continue For
                Dim ap = rule.Appearance
                If ap.HasFont Then e.CellStyle.Font = ap.Font
                If ap.Options.UseForeColor Then e.CellStyle.ForeColor = ap.ForeColor
                If ap.Options.UseBackColor Then e.CellStyle.BackColor = ap.BackColor
            Next
        End Sub

        Private Shared Function RuleMet(rule As DevExpress.XtraEditors.FormatConditionRuleValue, value As Object) As Boolean
            Dim v = If(value Is Nothing OrElse IsDBNull(value), "", value.ToString())
            Dim w = If(rule.Value1 Is Nothing, "", rule.Value1.ToString())
            ' Only Equal and NotEqual are evaluated, by comparing both sides as text, with null
            ' and DBNull counted as empty; every other condition yields False. DevExpress also
            ' evaluates conditions such as Greater, Less and Between.
            Select Case rule.Condition
                Case DevExpress.XtraEditors.FormatCondition.Equal : Return v = w
                Case DevExpress.XtraEditors.FormatCondition.NotEqual : Return v <> w
            End Select
            Return False
        End Function

        ' The rows of a lookup's data source that have its value and display members.
        Friend Shared Function LookupRows(item As RepositoryItemLookUpEdit) As List(Of DataRowView)
            Dim rows = item.GetRows().OfType(Of DataRowView)().ToList()
            If rows.Count = 0 OrElse Not rows(0).Row.Table.Columns.Contains(item.ValueMember) OrElse Not rows(0).Row.Table.Columns.Contains(item.DisplayMember) Then Return New List(Of DataRowView)
            Return rows
        End Function

        Friend Shared Function LookupText(item As RepositoryItemLookUpEdit, value As Object) As Object
            If value Is Nothing OrElse IsDBNull(value) Then Return Nothing
            Return LookupRows(item).FirstOrDefault(Function(r) r(item.ValueMember).ToString() = value.ToString())?(item.DisplayMember)
        End Function

        ' Text shown for a cell: lookup display member or formatted value (used by the footer and the export).
        Friend Function DisplayText(c As GridColumn, value As Object) As String
            If TypeOf c.ColumnEdit Is RepositoryItemLookUpEdit Then
                Dim t = LookupText(CType(c.ColumnEdit, RepositoryItemLookUpEdit), value)
                If t IsNot Nothing Then Return t.ToString()
            End If
            Return c.DisplayFormat.GetDisplayText(value)
        End Function
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Grid.ViewInfo
    Friend Module NamespaceHolder
    End Module
End Namespace
