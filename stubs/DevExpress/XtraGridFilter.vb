' Stand-in for DevExpress.XtraGrid, the grid view's auto-filter row and footer: a text box above each visible column
' filters its rows (the expressions, joined with And, are the view's ActiveFilterString and the DataView's RowFilter);
' the footer shows each column's summary items, drawn through CustomDrawFooterCell.
Imports System.Globalization
Imports DevExpress.XtraGrid.Columns

Namespace DevExpress.XtraGrid.Views.Grid
    Partial Public Class GridView
        ''' <summary>
        ''' Keeps the view's filter as a string and hands it unchanged to the bound DataView's
        ''' RowFilter, so in this stub it is read as an ADO.NET DataColumn expression, whereas
        ''' DevExpress parses ActiveFilterString in its own criteria language. The auto-filter row
        ''' joins one such expression per text box, and the footer's summaries are computed over the
        ''' rows that the DataView leaves after filtering.
        ''' </summary>
        Public Property ActiveFilterString As String
            Get
                Return _filter
            End Get
            Set(value As String)
                _filter = If(value, "")
                ApplyFilter()
            End Set
        End Property

        Public ReadOnly Property ActiveFilter As DevExpress.XtraGrid.Views.Base.ViewFilter
            Get
                Return New DevExpress.XtraGrid.Views.Base.ViewFilter With {.Expression = _filter}
            End Get
        End Property

        Public ReadOnly Property ActiveFilterCriteria As DevExpress.Data.Filtering.CriteriaOperator
            Get
                Return DevExpress.Data.Filtering.CriteriaOperator.Parse(_filter)
            End Get
        End Property

        Private Sub ApplyFilter()
            Dim dv = DataSource
            If dv Is Nothing Then Return
            Try
                dv.RowFilter = If(ActiveFilterEnabled, _filter, "")
            Catch ex As Exception When TypeOf ex Is EvaluateException OrElse TypeOf ex Is SyntaxErrorException
            End Try
            GridControl?.Footer.Invalidate()
        End Sub

        Friend Sub BuildFilterRow()
            Dim row = GridControl?.FilterRow
            If row Is Nothing Then Return
            Dim old = row.Controls.OfType(Of TextBox).ToDictionary(Function(t) t.Tag, Function(t) t.Text)
            For Each t In row.Controls.OfType(Of TextBox).ToList()
                t.Dispose()
            Next
            For Each c In Columns
                If c.GridColumn Is Nothing OrElse Not c.Visible Then Continue For
                Dim t As New TextBox With {.Tag = c, .Name = "filter_" & c.FieldName, .Enabled = c.OptionsFilter.AllowFilter}
                If old.ContainsKey(c) Then t.Text = old(c)
                AddHandler t.TextChanged, Sub() FilterChanged()
                row.Controls.Add(t)
            Next
            LayoutFilterRow()
        End Sub

        Friend Sub LayoutFilterRow()
            Dim g = Grid
            If g Is Nothing Then Return
            For Each t In GridControl.FilterRow.Controls.OfType(Of TextBox)()
                Dim dc = CType(t.Tag, GridColumn).GridColumn
                Dim r = If(dc Is Nothing OrElse dc.DataGridView Is Nothing, Rectangle.Empty, g.GetColumnDisplayRectangle(dc.Index, False))
                If r.Width > 0 Then t.SetBounds(r.X, 1, r.Width, GridControl.FilterRow.Height - 2)
                t.Visible = r.Width > 0
            Next
            GridControl.Footer.Invalidate()
        End Sub

        Private Sub FilterChanged()
            Dim parts As New List(Of String)
            For Each t In GridControl.FilterRow.Controls.OfType(Of TextBox)()
                Dim p = ColumnFilter(CType(t.Tag, GridColumn), t.Text.Trim())
                If p <> "" Then parts.Add(p)
            Next
            ActiveFilterString = String.Join(" And ", parts)
        End Sub

        ' The condition a user's text sets on a column: text contains it, numbers and booleans equal it, dates fall on that day.
        Private Function ColumnFilter(c As GridColumn, text As String) As String
            Dim dv = DataSource
            If text = "" OrElse dv Is Nothing OrElse Not dv.Table.Columns.Contains(c.FieldName) Then Return ""
            Dim f = "[" & c.FieldName & "]"
            Dim tp = dv.Table.Columns(c.FieldName).DataType
            Dim inv = CultureInfo.InvariantCulture
            Dim lk = TryCast(c.ColumnEdit, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit)
            If lk IsNot Nothing Then
                Dim vals = LookupRows(lk).Where(Function(r) r(lk.DisplayMember).ToString().StartsWith(text, StringComparison.CurrentCultureIgnoreCase)).Select(Function(r) Literal(r(lk.ValueMember))).ToList()
                Return If(vals.Count = 0, f & " Is Null And " & f & " Is Not Null", f & " In (" & String.Join(", ", vals) & ")")
            End If
            If tp Is GetType(String) Then
                Dim esc = String.Concat(text.Select(Function(ch) If("*%[]".Contains(ch), "[" & ch & "]", If(ch = "'"c, "''", ch.ToString()))))
                Return f & " Like '%" & esc & "%'"
            ElseIf tp Is GetType(Boolean) Then
                Dim b As Boolean
                If text = "1" OrElse text = "0" Then Return f & " = " & If(text = "1", "True", "False")
                If Boolean.TryParse(text, b) Then Return f & " = " & b.ToString()
            ElseIf tp Is GetType(DateTime) Then
                Dim d As DateTime
                If DateTime.TryParse(text, d) Then Return f & " >= #" & d.Date.ToString("yyyy-MM-dd", inv) & "# And " & f & " < #" & d.Date.AddDays(1).ToString("yyyy-MM-dd", inv) & "#"
            Else
                Dim n As Double
                If Double.TryParse(text, NumberStyles.Any, CultureInfo.CurrentCulture, n) Then Return f & " = " & n.ToString(inv)
            End If
            Return ""
        End Function

        Private Shared Function Literal(v As Object) As String
            If TypeOf v Is String Then Return "'" & v.ToString().Replace("'", "''") & "'"
            Return Convert.ToString(v, CultureInfo.InvariantCulture)
        End Function

        Private Function SummaryValue(c As GridColumn, s As GridSummaryItem) As Object
            Dim dv = DataSource
            Dim field = If(s.FieldName <> "", s.FieldName, c.FieldName)
            If dv Is Nothing Then Return Nothing
            If s.SummaryType = DevExpress.Data.SummaryItemType.Count AndAlso Not OptionsBehavior.SummariesIgnoreNullValues Then Return dv.Count
            If Not dv.Table.Columns.Contains(field) Then Return Nothing
            Dim vals = dv.Cast(Of DataRowView).Select(Function(r) r(field)).Where(Function(v) Not IsDBNull(v)).ToList()
            Select Case s.SummaryType
                Case DevExpress.Data.SummaryItemType.Count : Return vals.Count
                Case DevExpress.Data.SummaryItemType.Sum : Return vals.Sum(Function(v) Convert.ToDecimal(v))
                Case DevExpress.Data.SummaryItemType.Average : Return If(vals.Count = 0, Nothing, CObj(vals.Average(Function(v) Convert.ToDecimal(v))))
                Case DevExpress.Data.SummaryItemType.Min : Return vals.OrderBy(Function(v) v, Comparer(Of Object).Default).FirstOrDefault()
                Case DevExpress.Data.SummaryItemType.Max : Return vals.OrderBy(Function(v) v, Comparer(Of Object).Default).LastOrDefault()
            End Select
            Return Nothing
        End Function

        Friend Sub PaintFooter(gr As Graphics)
            Dim g = Grid
            If g Is Nothing Then Return
            Dim cache As New DevExpress.Utils.Drawing.GraphicsCache(gr)
            Dim h = GridControl.Footer.ClientSize.Height
            For Each c In Columns
                If c.GridColumn Is Nothing OrElse Not c.Visible OrElse c.Summary.Count = 0 Then Continue For
                Dim r = g.GetColumnDisplayRectangle(c.GridColumn.Index, False)
                If r.Width = 0 Then Continue For
                ' Only the first summary item of each column is computed and drawn in this stub,
                ' whereas DevExpress shows every item in the column's Summary collection in the
                ' footer.
                Dim s = c.Summary(0)
                Dim v = SummaryValue(c, s)
                Dim text = If(v Is Nothing, "", If(s.DisplayFormat <> "", String.Format(s.DisplayFormat, v), v.ToString()))
                Dim fp = Appearance.FooterPanel
                Dim ap As New DevExpress.Utils.AppearanceObject
                If fp.HasFont Then ap.Font = fp.Font
                If fp.Options.UseForeColor Then ap.ForeColor = fp.ForeColor
                If fp.Options.UseBackColor Then ap.BackColor = fp.BackColor
                ap.TextOptions.HAlignment = fp.TextOptions.HAlignment
                Dim bounds As New Rectangle(r.X + 1, 2, r.Width - 2, h - 4)
                Dim e As New FooterCellCustomDrawEventArgs(cache, bounds, c, ap, New FooterCellInfoArgs With {.DisplayText = text, .Value = v})
                RaiseEvent CustomDrawFooterCell(Me, e)
                If Not e.Handled Then
                    ap.DrawBackground(cache, bounds)
                    ap.DrawString(cache, text, bounds)
                End If
                gr.DrawRectangle(SystemPens.ControlDark, bounds)
            Next
        End Sub
    End Class
End Namespace
