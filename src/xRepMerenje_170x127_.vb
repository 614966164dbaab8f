' Declares the structure of a DevExpress XtraReport: its bands, its tables built from rows and
' cells, three calculated fields, a component container and three Single accumulators. The bands
' hold the visual tree. Detail sits between the margins, ReportHeader and ReportFooter wrap it,
' and DetailReport nests a second data pass with its own Detail1 band. Because every control is a
' Friend WithEvents field, any Handles clause in this class binds automatically once the field is
' assigned, and other code in the same assembly can adjust cells before the report is printed or
' exported.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider

Imports System.ComponentModel
Imports System.Drawing.Imaging

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class xRepMerenje_170x127_
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Required by the Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents fields rewire their Handles clauses whenever they are assigned, so replacing one
    ''' of these objects at run time keeps the event handlers attached to the new instance.
    ''' </summary>
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents XrTable1 As DevExpress.XtraReports.UI.XRTable
    ''' <summary>
    ''' A DetailReportBand repeats Detail1 once per record of its own data member, independently of
    ''' the outer Detail band, so its rows print as a nested list inside the main report.
    ''' </summary>
    Friend WithEvents DetailReport As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail1 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents xTblMaticniPodaci As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow3 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell60 As DevExpress.XtraReports.UI.XRTableCell
    ''' <summary>
    ''' CalculatedField values are evaluated from an expression for each record and can be bound to
    ''' cells like ordinary data columns; cKomitentAdresa and cPrevoznikAdresa below work the same
    ''' way.
    ''' </summary>
    Friend WithEvents cBrojProtokola As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents XrTableRow6 As DevExpress.XtraReports.UI.XRTableRow
    ''' <summary>
    ''' Cells get individual field names only when code needs to reach them, for example to change
    ''' their text or visibility; anonymous XrTableCellNN cells are purely layout.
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
    Friend WithEvents cKomitentAdresa As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents cPrevoznikAdresa As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents XrTable4 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow24 As DevExpress.XtraReports.UI.XRTableRow
    ''' <summary>
    ''' Exposed as its own field, unlike most XrTableCellNN cells, so its text can be assigned from
    ''' code rather than only through bindings.
    ''' </summary>
    Friend WithEvents xCellSumNetoNeto As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell86 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xLblNeto As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xCellNeto As DevExpress.XtraReports.UI.XRTableCell
    ''' <summary>
    ''' A second ReportFooterBand instance; each footer prints once, after the data of the report or
    ''' detail report that owns it.
    ''' </summary>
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
    ''' Class-level Dim makes these Private instance fields. They start at 0 only when the report
    ''' object is created, so a reused instance carries old totals into a new run unless they are
    ''' reset first. Single keeps about seven significant digits.
    ''' </summary>
    Dim sngSumPrvoMerenje, sngSumDrugoMerenje, sngNeto As Single

End Class
