' Stand-in for DevExpress.XtraGrid export: GridControl.ExportToXlsx writes the view's visible columns (captions as the header
' row) and its filtered rows to a real .xlsx file through the DocumentFormat.OpenXml package.
Imports System.Globalization
Imports DocumentFormat.OpenXml.Packaging
Imports DocumentFormat.OpenXml.Spreadsheet
Imports X = DocumentFormat.OpenXml.Spreadsheet

Namespace DevExpress.XtraGrid
    Partial Public Class GridControl
        ''' <summary>
        ''' Writes a header row of column captions, then one row for each row of the view's
        ''' DataView, with lookup columns as display text and dates as serial numbers; in this stub
        ''' nothing else is written, whereas DevExpress's xlsx export also writes the view's footer
        ''' total summaries.
        ''' </summary>
        Public Sub ExportToXlsx(filePath As String)
            Dim v = View
            Dim dv = v?.DataSource
            Dim cols = v.Columns.Where(Function(c) c.Visible).OrderBy(Function(c) If(c.GridColumn IsNot Nothing, c.GridColumn.DisplayIndex, c.VisibleIndex)).ToList()
            Using doc = SpreadsheetDocument.Create(filePath, DocumentFormat.OpenXml.SpreadsheetDocumentType.Workbook)
                Dim wb = doc.AddWorkbookPart()
                wb.Workbook = New Workbook()
                wb.AddNewPart(Of WorkbookStylesPart)().Stylesheet = New Stylesheet(
                    New Fonts(New X.Font(New FontSize With {.Val = 11}), New X.Font(New Bold(), New FontSize With {.Val = 11})),
                    New Fills(New Fill(New PatternFill With {.PatternType = PatternValues.None}), New Fill(New PatternFill With {.PatternType = PatternValues.Gray125})),
                    New Borders(New Border()),
                    New CellFormats(New CellFormat(), New CellFormat With {.FontId = 1, .ApplyFont = True}, New CellFormat With {.NumberFormatId = 22, .ApplyNumberFormat = True}))
                Dim ws = wb.AddNewPart(Of WorksheetPart)()
                Dim sd As New SheetData()
                Dim n As UInteger = 1
                Dim hdr As New Row With {.RowIndex = n}
                For i = 0 To cols.Count - 1
                    hdr.Append(TextCell(Ref(i, n), If(cols(i).Caption <> "", cols(i).Caption, cols(i).FieldName), 1))
                Next
                sd.Append(hdr)
                If dv IsNot Nothing Then
                    For Each r As DataRowView In dv
                        n += 1UI
                        Dim row As New Row With {.RowIndex = n}
                        For i = 0 To cols.Count - 1
                            Dim c = cols(i)
                            Dim val = If(dv.Table.Columns.Contains(c.FieldName), r(c.FieldName), Nothing)
                            If val Is Nothing OrElse IsDBNull(val) Then Continue For
                            If TypeOf c.ColumnEdit Is DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit Then
                                row.Append(TextCell(Ref(i, n), v.DisplayText(c, val), 0))
                            ElseIf TypeOf val Is Boolean Then
                                row.Append(New Cell With {.CellReference = Ref(i, n), .DataType = CellValues.Boolean, .CellValue = New CellValue(If(CBool(val), "1", "0"))})
                            ElseIf TypeOf val Is DateTime Then
                                row.Append(New Cell With {.CellReference = Ref(i, n), .StyleIndex = 2UI, .CellValue = New CellValue(CDate(val).ToOADate().ToString(CultureInfo.InvariantCulture))})
                            ElseIf TypeOf val Is String Then
                                row.Append(TextCell(Ref(i, n), val.ToString(), 0))
                            Else
                                row.Append(New Cell With {.CellReference = Ref(i, n), .CellValue = New CellValue(Convert.ToString(val, CultureInfo.InvariantCulture))})
                            End If
                        Next
                        sd.Append(row)
                    Next
                End If
                ws.Worksheet = New Worksheet(sd)
                wb.Workbook.AppendChild(New Sheets()).Append(New Sheet With {.Id = wb.GetIdOfPart(ws), .SheetId = 1UI, .Name = "Sheet1"})
            End Using
        End Sub

        Private Shared Function TextCell(ref As String, text As String, style As UInteger) As Cell
            Return New Cell With {.CellReference = ref, .DataType = CellValues.InlineString, .StyleIndex = style, .InlineString = New InlineString(New Text(text))}
        End Function

        Private Shared Function Ref(col As Integer, row As UInteger) As String
            Dim s = ""
            col += 1
            While col > 0
                s = ChrW(65 + (col - 1) Mod 26) & s
                col = (col - 1) \ 26
            End While
            Return s & row.ToString()
        End Function
    End Class
End Namespace
