' Declares the designer-held parts of a DevExpress XtraReport: the margin and detail bands, a
' nested detail report band, report headers and footers, XRTable layouts built from rows and
' cells, and calculated fields. Each part is declared Friend WithEvents, so any other part of this
' partial class can attach handlers to its events with Handles clauses. The three Single fields at
' the end are plain class-level state. Any part of the class can read and write them. Nothing here
' sets them, so each starts at zero.
Imports DevExpress.XtraPrinting
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class xRepMerenjeA5
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Required by the Report Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The Detail band prints once for each row of the report's own data source.
    ''' </summary>
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents XrTable1 As DevExpress.XtraReports.UI.XRTable
    ''' <summary>
    ''' A DetailReportBand runs its own Detail1 band once per row of the data member it is bound to,
    ''' nested inside the master report's output.
    ''' </summary>
    Friend WithEvents DetailReport As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail1 As DevExpress.XtraReports.UI.DetailBand
    ''' <summary>
    ''' A report and a detail report band can each hold at most one report header, so ReportHeader
    ''' and ReportHeader1 must belong to different owners.
    ''' </summary>
    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents xTblMaticniPodaci As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow3 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell60 As DevExpress.XtraReports.UI.XRTableCell
    ''' <summary>
    ''' A CalculatedField gets its value from an expression evaluated for each data row, and
    ''' controls bind to it the same way they bind to a data column.
    ''' </summary>
    Friend WithEvents cBrojProtokola As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents XrTableRow6 As DevExpress.XtraReports.UI.XRTableRow
    ''' <summary>
    ''' Each row pairs a label cell (xLbl prefix) with a value cell (xCell prefix), so text and
    ''' value stay aligned in the same table row.
    ''' </summary>
    Friend WithEvents xLblKomitent1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xCellKomitent1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow7 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents xLblKomitent2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xCellKomitent2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow8 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents xLblKomitent3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xCellKomitent3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xLblPrevoznik1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xCellPrevoznik1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xLblPrevoznik2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xCellPrevoznik2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xLblPrevoznik3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xCellPrevoznik3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable2 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow13 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell13 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell16 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow14 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell22 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell23 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow15 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell26 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell27 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow16 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell30 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell31 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow17 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell34 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell35 As DevExpress.XtraReports.UI.XRTableCell
    ''' <summary>
    ''' Like cBrojProtokola, this field is computed per row rather than read directly from the data
    ''' source.
    ''' </summary>
    Friend WithEvents cKomitentAdresa As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents cPrevoznikAdresa As DevExpress.XtraReports.UI.CalculatedField
    ''' <summary>
    ''' As with the headers, ReportFooter and ReportFooter1 must sit in different owners, because
    ''' each band collection allows one report footer.
    ''' </summary>
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents XrTable4 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow24 As DevExpress.XtraReports.UI.XRTableRow
    ''' <summary>
    ''' A report footer prints once after all rows of its owner, which places this cell after every
    ''' row has been processed.
    ''' </summary>
    Friend WithEvents xCellSumNetoNeto As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell86 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xLblNeto As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xCellNeto As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ReportFooter1 As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents XrTable7 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow25 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTable6 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow2 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell38 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell39 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow12 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell43 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell44 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow18 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell61 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell62 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow19 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell65 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell67 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ReportHeader1 As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents XrTableCell41 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow9 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell19 As DevExpress.XtraReports.UI.XRTableCell

    ''' <summary>
    ''' Dim at class level declares private fields, and Single values start at 0. Single keeps only
    ''' about seven significant digits, so large totals lose precision: 16777217 cannot be stored
    ''' and becomes 16777216.
    ''' </summary>
    Dim sngSumPrvoMerenje, sngSumDrugoMerenje, sngNeto As Single

End Class
