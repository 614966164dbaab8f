' Stand-in for the DevExpress report engine and ReportPrintTool: prints a report as text (band by band, cell texts in row order),
' raising BeforePrint and the summary events as the engine does. The preview is a modal text window; Print writes the same
' text to Stampa.txt in the working folder.
Imports System.ComponentModel
Imports System.Globalization
Imports System.IO

Namespace DevExpress.XtraReports.UI
    Partial Public Class ReportPrintTool
        Implements IDisposable
        Public Const PrintFile As String = "Stampa.txt"
        Private ReadOnly report As XtraReport
        Public Sub New(report As XtraReport)
            Me.report = report
        End Sub
        Public Sub ShowRibbonPreviewDialog()
            Dim lines = ReportRenderer.Render(report)
            Using f As New Form With {.Text = If(report.DisplayName, report.GetType().Name), .Width = 900, .Height = 700, .StartPosition = FormStartPosition.CenterScreen}
                Dim tb As New TextBox With {.Name = "txtPregled", .Multiline = True, .ReadOnly = True, .WordWrap = False, .ScrollBars = ScrollBars.Both,
                                            .Dock = DockStyle.Fill, .Font = New Font(FontFamily.GenericMonospace, 10), .Lines = lines}
                f.Controls.Add(tb)
                AddHandler f.Shown, Sub() tb.Select(0, 0)
                f.ShowDialog()
            End Using
        End Sub
        Public Sub Print()
            File.WriteAllLines(PrintFile, ReportRenderer.Render(report))
        End Sub
        ' The preview window is disposed when it closes; nothing else is held.
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Friend Class ReportRenderer
        Private ReadOnly lines As New List(Of String)

        Friend Shared Function Render(rep As XtraReport) As String()
            Dim r As New ReportRenderer()
            Dim ds = TryCast(rep.DataSource, DataSet)
            rep.Root = rep : rep.Outer = Nothing
            rep.Path = If(rep.DataMember = "" AndAlso ds IsNot Nothing AndAlso ds.Tables.Count > 0, ds.Tables(0).TableName, rep.DataMember)
            Dim rows = RowsOf(rep)
            If rows.Count = 0 AndAlso rep.DataSource Is Nothing Then rows.Add(Nothing)
            rep.CurrentRow = rows.FirstOrDefault()
            If rep.OnBeforePrint() Then r.Run(rep, rows)
            Return r.lines.ToArray()
        End Function

        ' Header, one Detail per row with the detail reports under it, footers; summaries run over the rows.
        Private Sub Run(c As XtraReportBase, rows As List(Of DataRow))
            Dim sums = c.Bands.Where(Function(b) Not TypeOf b Is XtraReportBase).SelectMany(Function(b) Descend(b)).OfType(Of XRLabel)().Where(Function(l) l.Summary IsNot Nothing).ToList()
            sums.ForEach(Sub(l) l.OnSummaryReset())
            c.CurrentRow = rows.FirstOrDefault()
            PrintBands(c, GetType(TopMarginBand), GetType(ReportHeaderBand))
            For Each row In rows
                c.CurrentRow = row
                sums.ForEach(Sub(l) l.OnSummaryRowChanged(Value(l, c)))
                PrintBands(c, GetType(DetailBand))
                For Each d In c.Bands.OfType(Of DetailReportBand)().OrderBy(Function(b) b.Level)
                    d.Root = c.Root : d.Outer = c : d.Path = d.DataMember
                    Dim drows = RowsOf(d)
                    d.CurrentRow = drows.FirstOrDefault()
                    If drows.Count > 0 AndAlso d.OnBeforePrint() Then Run(d, drows)
                Next
            Next
            PrintBands(c, GetType(ReportFooterBand), GetType(PageFooterBand), GetType(BottomMarginBand))
        End Sub

        Private Shared Iterator Function Descend(x As XRControl) As IEnumerable(Of XRControl)
            Yield x
            For Each k As XRControl In x
                For Each y In Descend(k)
                    Yield y
                Next
            Next
        End Function

        Private Sub PrintBands(c As XtraReportBase, ParamArray kinds As Type())
            For Each kind In kinds
                For Each b In c.Bands.Where(Function(x) kind.IsInstanceOfType(x)).ToList()
                    If Not b.OnBeforePrint() Then Continue For
                    Dim start = lines.Count
                    For Each x In b.Controls.OrderBy(Function(k) k.LocationFloat.Y).ThenBy(Function(k) k.LocationFloat.X)
                        PrintControl(x, c)
                    Next
                    If lines.Count > start Then lines.Insert(start, "--- " & b.Name & " ---")
                Next
            Next
        End Sub

        Private Sub PrintControl(x As XRControl, c As XtraReportBase)
            Bind(x, c)
            If Not x.OnBeforePrint() Then Return
            If TypeOf x Is XRTable Then
                For Each row In DirectCast(x, XRTable).Rows
                    If Not row.OnBeforePrint() Then Continue For
                    Dim cells As New List(Of String)
                    For Each cell In row.Cells
                        Bind(cell, c)
                        If cell.OnBeforePrint() Then cells.Add(cell.Text.Replace(vbCrLf, " / ").Replace(vbLf, " / "))
                    Next
                    Dim text = String.Join(" | ", cells).Trim(" "c, "|"c)
                    If text <> "" Then lines.Add(text)
                Next
            ElseIf TypeOf x Is XRPictureBox Then
                If DirectCast(x, XRPictureBox).Image IsNot Nothing Then lines.Add("[" & x.Name & "]")
            Else
                If x.Text <> "" Then lines.Add(x.Text)
                For Each k In x.Controls
                    PrintControl(k, c)
                Next
            End If
        End Sub

        ' Sets Text from the control's summary, data binding or expression binding.
        Private Shared Sub Bind(x As XRControl, c As XtraReportBase)
            Dim l = TryCast(x, XRLabel)
            Dim fmt = l?.TextFormatString
            Dim b = x.DataBindings.FirstOrDefault(Function(k) k.PropertyName = "Text")
            If b IsNot Nothing AndAlso b.FormatString <> "" Then fmt = b.FormatString
            If l IsNot Nothing AndAlso l.Summary IsNot Nothing Then
                x.Text = Format(l.OnSummaryGetResult(), fmt)
            ElseIf b IsNot Nothing OrElse x.ExpressionBindings.Any(Function(k) k.PropertyName = "Text") Then
                x.Text = Format(Value(x, c), fmt)
            End If
        End Sub

        Private Shared Function Value(x As XRControl, c As XtraReportBase) As Object
            Dim b = x.DataBindings.FirstOrDefault(Function(k) k.PropertyName = "Text")
            If b IsNot Nothing Then Return If(b.Parameter IsNot Nothing, b.Parameter.Value, Field(c, b.DataMember))
            Dim e = x.ExpressionBindings.FirstOrDefault(Function(k) k.PropertyName = "Text")
            Return If(e Is Nothing, Nothing, New Expr(e.Expression, c).Eval())
        End Function

        Private Shared Function Format(v As Object, fmt As String) As String
            If v Is Nothing OrElse IsDBNull(v) Then Return ""
            If fmt <> "" Then Return String.Format(fmt, v)
            Return Convert.ToString(v)
        End Function

        Private Shared Function RowsOf(c As XtraReportBase) As List(Of DataRow)
            Dim ds = TryCast(c.Root.DataSource, DataSet)
            Dim parts = c.Path.Split("."c)
            If ds Is Nothing OrElse Not ds.Tables.Contains(parts(0)) Then Return New List(Of DataRow)
            If parts.Length = 1 Then Return ds.Tables(parts(0)).Rows.Cast(Of DataRow)().Where(Function(r) r.RowState <> DataRowState.Deleted).ToList()
            Dim owner = Find(c.Outer, String.Join(".", parts, 0, parts.Length - 1))
            If owner Is Nothing OrElse owner.CurrentRow Is Nothing Then Return New List(Of DataRow)
            Return owner.CurrentRow.GetChildRows(parts.Last()).ToList()
        End Function

        ' The printing report or detail report, from c outwards, whose data member is path.
        Private Shared Function Find(c As XtraReportBase, path As String) As XtraReportBase
            While c IsNot Nothing AndAlso Not String.Equals(c.Path, path, StringComparison.OrdinalIgnoreCase)
                c = c.Outer
            End While
            Return c
        End Function

        ' A column of the current row, or a calculated field, named by a data member path ("tDokument.DetaljiRel.Izmereno") or plainly.
        Friend Shared Function Field(c As XtraReportBase, path As String) As Object
            Dim i = path.LastIndexOf("."c)
            If i > 0 Then
                Dim owner = Find(c, path.Substring(0, i))
                If owner IsNot Nothing Then c = owner : path = path.Substring(i + 1)
            End If
            If c.CurrentRow IsNot Nothing AndAlso c.CurrentRow.Table.Columns.Contains(path) Then Return c.CurrentRow(path)
            Dim f = c.Root.CalculatedFields.Find(Function(k) String.Equals(k.Name, path, StringComparison.OrdinalIgnoreCase))
            If f Is Nothing Then Return Nothing
            Return New Expr(f.Expression, If(Find(c, f.DataMember), c)).Eval()
        End Function
    End Class

    ' The expression forms the reports hold: [field], [table.field], [Parameters.X], ?X, 'text', numbers, IIF(,,), sumSum(),
    ' comparisons, + on text and numbers, - * / on numbers, parentheses.
    Friend Class Expr
        Private ReadOnly s As String, c As XtraReportBase
        Private p As Integer

        Friend Sub New(s As String, c As XtraReportBase)
            Me.s = s : Me.c = c
        End Sub

        Friend Function Eval() As Object
            Return Compare()
        End Function

        Private Function Peek() As Char
            While p < s.Length AndAlso Char.IsWhiteSpace(s(p))
                p += 1
            End While
            Return If(p < s.Length, s(p), ChrW(0))
        End Function

        Private Function Take(t As String) As Boolean
            Peek()
            If String.CompareOrdinal(s, p, t, 0, t.Length) <> 0 Then Return False
            p += t.Length
            Return True
        End Function

        Private Function Compare() As Object
            Dim a = Sum()
            For Each op In {"==", "<>", "!=", "<=", ">=", "=", "<", ">"}
                If Not Take(op) Then Continue For
                Dim b = Sum()
                If IsNull(a) OrElse IsNull(b) Then Return False
                Dim d As Integer
                If IsNum(a) AndAlso IsNum(b) Then d = Num(a).CompareTo(Num(b)) Else d = String.Compare(a.ToString(), b.ToString(), StringComparison.Ordinal)
                Select Case op
                    Case "==", "=" : Return d = 0
                    Case "<>", "!=" : Return d <> 0
                    Case "<=" : Return d <= 0
                    Case ">=" : Return d >= 0
                    Case "<" : Return d < 0
                    Case Else : Return d > 0
                End Select
            Next
            Return a
        End Function

        Private Function Sum() As Object
            Dim a = Product()
            Do
                If Take("+") Then
                    Dim b = Product()
                    If IsNull(a) OrElse IsNull(b) Then
                        a = Nothing
                    ElseIf TypeOf a Is String OrElse TypeOf b Is String Then
                        a = Convert.ToString(a) & Convert.ToString(b)
                    Else
                        a = Num(a) + Num(b)
                    End If
                ElseIf Take("-") Then
                    Dim b = Product()
                    a = If(IsNull(a) OrElse IsNull(b), Nothing, CObj(Num(a) - Num(b)))
                Else
                    Return a
                End If
            Loop
        End Function

        Private Function Product() As Object
            Dim a = Primary()
            Do
                If Take("*") Then
                    Dim b = Primary()
                    a = If(IsNull(a) OrElse IsNull(b), Nothing, CObj(Num(a) * Num(b)))
                ElseIf Take("/") Then
                    Dim b = Primary()
                    a = If(IsNull(a) OrElse IsNull(b) OrElse Num(b) = 0, Nothing, CObj(Num(a) / Num(b)))
                Else
                    Return a
                End If
            Loop
        End Function

        Private Function Primary() As Object
            Dim ch = Peek()
            If Take("(") Then
                Dim v = Compare()
                Take(")")
                Return v
            ElseIf Take("-") Then
                Dim v = Primary()
                Return If(IsNull(v), Nothing, CObj(-Num(v)))
            ElseIf ch = "'"c Then
                Dim sb As New Text.StringBuilder()
                p += 1
                Do While p < s.Length
                    If s(p) = "'"c Then
                        If p + 1 < s.Length AndAlso s(p + 1) = "'"c Then p += 1 Else Exit Do
                    End If
                    sb.Append(s(p)) : p += 1
                Loop
                p += 1
                Return sb.ToString()
            ElseIf ch = "["c Then
                Dim e = s.IndexOf("]"c, p)
                Dim name = s.Substring(p + 1, e - p - 1)
                p = e + 1
                If name.StartsWith("Parameters.", StringComparison.OrdinalIgnoreCase) Then Return Param(name.Substring(11))
                Return ReportRenderer.Field(c, name)
            ElseIf Take("?") Then
                Return Param(Word())
            ElseIf Char.IsDigit(ch) Then
                Dim st = p
                While p < s.Length AndAlso (Char.IsDigit(s(p)) OrElse s(p) = "."c)
                    p += 1
                End While
                Return Decimal.Parse(s.Substring(st, p - st), CultureInfo.InvariantCulture)
            End If
            Dim w = Word()
            If Not Take("(") Then Return If(w.Equals("True", StringComparison.OrdinalIgnoreCase), True, If(w.Equals("False", StringComparison.OrdinalIgnoreCase), CObj(False), Nothing))
            Dim args As New List(Of Object)
            Do Until Take(")")
                args.Add(Compare())
                Take(",")
            Loop
            If w.Equals("iif", StringComparison.OrdinalIgnoreCase) Then Return If(Truth(args(0)), args(1), args(2))
            Return args(0) ' sumSum(x): the row's value; XRLabel sums it up
        End Function

        Private Function Word() As String
            Peek()
            Dim st = p
            While p < s.Length AndAlso (Char.IsLetterOrDigit(s(p)) OrElse s(p) = "_"c)
                p += 1
            End While
            Return s.Substring(st, p - st)
        End Function

        Private Function Param(name As String) As Object
            Dim prm = c.Root.Parameters(name)
            Return If(prm Is Nothing, Nothing, prm.Value)
        End Function

        Private Shared Function IsNull(v As Object) As Boolean
            Return v Is Nothing OrElse IsDBNull(v)
        End Function
        Private Shared Function IsNum(v As Object) As Boolean
            Return TypeOf v Is Boolean OrElse (Not TypeOf v Is String AndAlso IsNumeric(v))
        End Function
        Private Shared Function Num(v As Object) As Decimal
            If TypeOf v Is Boolean Then Return If(CBool(v), 1D, 0D)
            Return Convert.ToDecimal(v, CultureInfo.InvariantCulture)
        End Function
        Private Shared Function Truth(v As Object) As Boolean
            If IsNull(v) Then Return False
            If TypeOf v Is Boolean Then Return CBool(v)
            Return IsNum(v) AndAlso Num(v) <> 0
        End Function
    End Class
End Namespace
