' Stand-in for DevExpress.XtraEditors lookups: LookUpEdit and GridLookUpEdit as a TextBox showing the chosen row's DisplayMember,
' with a drop-down list of the data source's rows; choosing a row sets EditValue to its ValueMember.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors
    Partial Public Class LookUpEditBase
        Inherits ButtonEdit
        Private _popup As Form
        Private _closedAt As Date
        Private _clicks As OutsideClick
        Private _grid As DataGridView
        Private _rows As New List(Of Object)

        Public Shadows ReadOnly Property Properties As RepositoryItemLookUpEditBase
            Get
                Return CType(_props, RepositoryItemLookUpEditBase)
            End Get
        End Property
        Protected Overrides Function ShownButtons() As List(Of EditorButton)
            Dim l = MyBase.ShownButtons()
            If Not l.Any(Function(b) b.Kind = ButtonPredefines.Combo) Then l.Add(New EditorButton(ButtonPredefines.Combo))
            Return l
        End Function
        Protected Overrides Sub ApplyProperties()
            MyBase.ApplyProperties()
            ShowValue()
        End Sub
        Protected Overrides Function FormatValue(v As Object) As String
            Dim r = If(v Is Nothing OrElse IsDBNull(v), Nothing, Properties.FindRow(v))
            If r Is Nothing Then Return Properties.NullText
            Dim d = RepositoryItemLookUpEditBase.FieldOf(r, Properties.DisplayMember)
            Return If(d Is Nothing OrElse IsDBNull(d), "", d.ToString())
        End Function
        ' Text set from code selects the row with that display text; other text leaves the value as it is.
        Protected Overrides Function ParseText(t As String) As Object
            If t = "" Then Return Nothing
            Dim r = FindByText(t, True)
            Return If(r Is Nothing, _value, RepositoryItemLookUpEditBase.FieldOf(r, Properties.ValueMember))
        End Function
        Private Function DisplayOf(r As Object) As String
            Dim d = RepositoryItemLookUpEditBase.FieldOf(r, Properties.DisplayMember)
            Return If(d Is Nothing OrElse IsDBNull(d), "", d.ToString())
        End Function
        Private Function FindByText(t As String, whole As Boolean) As Object
            For Each r In Properties.GetRows()
                Dim d = DisplayOf(r)
                If If(whole, String.Equals(d, t, StringComparison.OrdinalIgnoreCase), d.StartsWith(t, StringComparison.OrdinalIgnoreCase)) Then Return r
            Next
            Return Nothing
        End Function

        Public Function GetSelectedDataRow() As Object
            Return If(_value Is Nothing OrElse IsDBNull(_value), Nothing, Properties.FindRow(_value))
        End Function
        Public Function GetColumnValue(fieldName As String) As Object
            Return RepositoryItemLookUpEditBase.FieldOf(GetSelectedDataRow(), fieldName)
        End Function
        Public Sub ForceInitialize()
            Properties.ForceInitialize()
        End Sub
        Public Sub ClosePopup()
            Dim p = _popup
            _popup = Nothing
            If p Is Nothing Then Return
            _closedAt = Date.Now
            Application.RemoveMessageFilter(_clicks)
            p.Close() : p.Dispose()
        End Sub
        Private Sub Choose(r As Object)
            EditValue = If(r Is Nothing, Nothing, RepositoryItemLookUpEditBase.FieldOf(r, Properties.ValueMember))
        End Sub

        Protected Overrides Sub OnClickButton(b As EditorButton)
            If b.Kind = ButtonPredefines.Combo Then
                If _popup IsNot Nothing AndAlso _popup.Visible Then
                    ClosePopup()
                ElseIf (Date.Now - _closedAt).TotalMilliseconds > 300 Then
                    ShowPopup()
                End If
            ElseIf b.Kind = ButtonPredefines.Delete AndAlso Not Properties.ReadOnly Then
                EditValue = Nothing
            End If
            MyBase.OnClickButton(b)
        End Sub
        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.Handled OrElse Properties.ReadOnly Then Return
            If e.KeyCode = Keys.F4 OrElse (e.Alt AndAlso e.KeyCode = Keys.Down) Then
                ShowPopup() : e.Handled = True
            ElseIf e.KeyCode = Keys.Up OrElse e.KeyCode = Keys.Down Then
                Dim rows = Properties.GetRows().Cast(Of Object).ToList()
                Dim i = rows.IndexOf(GetSelectedDataRow()) + If(e.KeyCode = Keys.Down, 1, -1)
                If i >= 0 AndAlso i < rows.Count Then Choose(rows(i))
                e.Handled = True
            ElseIf e.KeyCode = Keys.Delete AndAlso e.Modifiers = Keys.Control Then
                EditValue = Nothing : e.Handled = True
            ElseIf e.KeyCode = Keys.Delete Then
                e.Handled = True
            End If
        End Sub
        ' Typing completes to the first row whose display text starts with what was typed; with no row chosen the field
        ' counts as empty (its NullText is no typed text).
        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If e.Handled OrElse Properties.ReadOnly Then Return
            If Char.IsControl(e.KeyChar) AndAlso e.KeyChar <> ChrW(8) Then Return
            e.Handled = True
            Dim typed = If(GetSelectedDataRow() Is Nothing, "", Text)
            Dim start = Math.Min(SelectionStart, typed.Length)
            Dim prefix = If(e.KeyChar = ChrW(8), typed.Substring(0, Math.Max(0, start - 1)), typed.Substring(0, start) & e.KeyChar)
            If prefix = "" Then
                EditValue = Nothing
                Return
            End If
            Dim r = FindByText(prefix, False)
            If r Is Nothing Then Return
            Choose(r)
            SelectionStart = Math.Min(prefix.Length, Text.Length)
            SelectionLength = Text.Length - SelectionStart
        End Sub

        ' Field name and caption of each column the popup shows.
        Protected Overridable Function PopupColumns() As List(Of KeyValuePair(Of String, String))
            Dim l As New List(Of KeyValuePair(Of String, String))
            If Properties.DisplayMember <> "" Then l.Add(New KeyValuePair(Of String, String)(Properties.DisplayMember, Properties.DisplayMember))
            Return l
        End Function
        Public Sub ShowPopup()
            If _popup IsNot Nothing AndAlso _popup.Visible Then Return
            Dim p = Properties
            Dim cols = PopupColumns()
            If cols.Count = 0 Then cols.Add(New KeyValuePair(Of String, String)("", ""))
            _grid = New PopupGrid With {.Owner = Me, .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .AllowUserToResizeRows = False,
                .RowHeadersVisible = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False, .ColumnHeadersVisible = p.ShowHeader,
                .BackgroundColor = SystemColors.Window, .BorderStyle = BorderStyle.FixedSingle, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill,
                .Font = If(p.AppearanceDropDown.HasFont, p.AppearanceDropDown.Font, Font)}
            If p.AppearanceDropDownHeader.HasFont Then _grid.ColumnHeadersDefaultCellStyle.Font = p.AppearanceDropDownHeader.Font
            For Each c In cols
                _grid.Columns.Add(c.Key, c.Value)
            Next
            _rows = p.GetRows().Cast(Of Object).ToList()
            Dim sel = GetSelectedDataRow()
            For Each r In _rows
                ' Each cell holds the field's plain ToString text, so display formats that the
                ' library applies to popup columns have no effect here.
                _grid.Rows.Add(cols.Select(Function(c)
                                               Dim v = RepositoryItemLookUpEditBase.FieldOf(r, c.Key)
                                               Return If(v Is Nothing OrElse IsDBNull(v), "", v.ToString())
                                           End Function).ToArray())
            Next
            Dim rowH = _grid.RowTemplate.Height + 2
            Dim shown = Math.Max(1, Math.Min(_rows.Count, If(p.DropDownRows > 0, p.DropDownRows, 7)))
            Dim need = 24
            For ci = 0 To cols.Count - 1
                Dim cw = If(p.ShowHeader, TextRenderer.MeasureText(cols(ci).Value, _grid.Font).Width, 0)
                For Each r As DataGridViewRow In _grid.Rows
                    cw = Math.Max(cw, TextRenderer.MeasureText(CStr(r.Cells(ci).Value), _grid.Font).Width)
                Next
                need += cw + 12
                _grid.Columns(ci).FillWeight = Math.Max(1, cw)
            Next
            Dim w = Math.Max(Math.Max(Width, p.PopupFormMinSize.Width), Math.Min(need, 900))
            _grid.Size = New Size(w, shown * rowH + If(p.ShowHeader, _grid.ColumnHeadersHeight, 0) + 4)
            AddHandler _grid.CellMouseClick, Sub(s, e)
                                                 Dim i = e.RowIndex
                                                 If i >= 0 Then BeginInvoke(New Action(Sub() PickGridRow(i)))
                                             End Sub
            ' A borderless window below the editor holds the list (a ToolStripDropDown would keep the keyboard to itself under Mono).
            _grid.Dock = DockStyle.Fill
            _popup = New Form With {.FormBorderStyle = FormBorderStyle.None, .ShowInTaskbar = False, .StartPosition = FormStartPosition.Manual,
                .Location = PointToScreen(New Point(0, Height)), .Size = _grid.Size}
            _popup.Controls.Add(_grid)
            AddHandler _popup.Deactivate, Sub() ClosePopup()
            _popup.Show(TryCast(TopLevelControl, Form))
            _clicks = New OutsideClick With {.Owner = Me}
            Application.AddMessageFilter(_clicks)
            Dim si = _rows.IndexOf(sel)
            _grid.ClearSelection()
            If si >= 0 Then _grid.Rows(si).Selected = True : _grid.CurrentCell = _grid.Rows(si).Cells(0)
            _grid.Focus()
        End Sub
        ' A mouse press outside the open list closes it (Mono does not deactivate the list's window on such a click).
        Private Class OutsideClick
            Implements IMessageFilter
            Friend Owner As LookUpEditBase
            Public Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
                If m.Msg = &H201 OrElse m.Msg = &H204 OrElse m.Msg = &HA1 Then
                    Dim c = Control.FromHandle(m.HWnd)
                    If Owner._popup IsNot Nothing AndAlso (c Is Nothing OrElse c.TopLevelControl IsNot Owner._popup) Then Owner.ClosePopup()
                End If
                Return False
            End Function
        End Class
        ' Enter picks the selected row and Esc closes, when the list itself has the keyboard.
        Private Class PopupGrid
            Inherits DataGridView
            Friend Owner As LookUpEditBase
            Private Function HandleKey(keyData As Keys) As Boolean
                If keyData = Keys.Enter AndAlso SelectedRows.Count > 0 Then
                    Dim i = SelectedRows(0).Index
                    Owner.BeginInvoke(New Action(Sub() Owner.PickGridRow(i))) : Return True
                ElseIf keyData = Keys.Escape Then
                    Owner.BeginInvoke(New Action(AddressOf Owner.ClosePopup)) : Return True
                End If
                Return False
            End Function
            Protected Overrides Function ProcessDialogKey(keyData As Keys) As Boolean
                Return HandleKey(keyData) OrElse MyBase.ProcessDialogKey(keyData)
            End Function
            Protected Overrides Function ProcessDataGridViewKey(e As KeyEventArgs) As Boolean
                Return HandleKey(e.KeyData) OrElse MyBase.ProcessDataGridViewKey(e)
            End Function
        End Class
        Private Sub PickGridRow(i As Integer)
            If _popup Is Nothing Then Return
            Dim r = _rows(i)
            ClosePopup()
            Choose(r)
            Focus()
            SelectAll()
        End Sub
    End Class

    Partial Public Class LookUpEdit
        Inherits LookUpEditBase
        Protected Overrides Function CreateProperties() As RepositoryItemTextEdit
            Return New RepositoryItemLookUpEdit
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemLookUpEdit
            Get
                Return CType(_props, RepositoryItemLookUpEdit)
            End Get
        End Property
        Protected Overrides Function PopupColumns() As List(Of KeyValuePair(Of String, String))
            ' When no columns are defined, this stub shows only the display member's column,
            ' whereas the library's LookUpEdit creates a column for each field of the data source.
            If Properties.Columns.Count = 0 Then Return MyBase.PopupColumns()
            Return Properties.Columns.Where(Function(c) c.Visible).Select(Function(c) New KeyValuePair(Of String, String)(c.FieldName, c.Caption)).ToList()
        End Function
    End Class

    Partial Public Class GridLookUpEdit
        Inherits LookUpEditBase
        Protected Overrides Function CreateProperties() As RepositoryItemTextEdit
            Return New RepositoryItemGridLookUpEdit
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemGridLookUpEdit
            Get
                Return CType(_props, RepositoryItemGridLookUpEdit)
            End Get
        End Property
        ' The visible columns of the popup view, in their visible order.
        Protected Overrides Function PopupColumns() As List(Of KeyValuePair(Of String, String))
            Dim l As New List(Of KeyValuePair(Of String, String))
            Dim view As Object = Properties.PopupView
            If view IsNot Nothing Then
                Dim cols As New List(Of Object)
                For Each c As Object In view.Columns
                    If c.Visible Then cols.Add(c)
                Next
                For Each c In cols.OrderBy(Function(x) CInt(x.VisibleIndex))
                    ' Only each column's field name and caption are taken from the popup view;
                    ' column widths, display formats and the view's other settings, which the
                    ' library's GridLookUpEdit honours in its popup, are ignored here.
                    l.Add(New KeyValuePair(Of String, String)(CStr(c.FieldName), CStr(c.Caption)))
                Next
            End If
            Return If(l.Count = 0, MyBase.PopupColumns(), l)
        End Function
    End Class
End Namespace
