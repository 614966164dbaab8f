' Declares the bands, tables, rows, cells, picture boxes, calculated fields and parameters of a
' DevExpress XtraReport as Friend WithEvents fields, plus three Single fields kept per report
' instance. The DesignerGenerated attribute marks the class as managed by the visual designer,
' which rewrites these declarations whenever the layout is edited. Because the class is Partial,
' it is merged at compile time with any other declaration of xRepMerenjeA4 in the project, and
' those parts use these fields directly. Nothing here creates the objects, places them in bands or
' sets their properties. Every reference field is therefore Nothing until some code assigns it.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class xRepMerenjeA4
    Inherits DevExpress.XtraReports.UI.XtraReport

    ''' <summary>
    ''' Typed as the IContainer interface rather than a concrete container. Like the other reference
    ''' fields it starts as Nothing, so any disposal logic that goes through it has to handle that
    ''' case.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents means a Handles clause on a method in any part of this partial class subscribes
    ''' that method to the object the field currently holds. Assigning a new object to the field
    ''' detaches those handlers from the old object and attaches them to the new one. Friend scope
    ''' lets any code in the same assembly read or replace these controls at run time.
    ''' </summary>
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    ''' <summary>
    ''' Margin bands sit inside the page margins, so their height follows the report's margin
    ''' settings rather than the content placed in them.
    ''' </summary>
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    ''' <summary>
    ''' Each XRTable holds XRTableRow objects, which in turn hold XRTableCell objects. The numeric
    ''' suffixes on the generated names imply no order; for example, XrTableRow5 is declared before
    ''' XrTableRow3.
    ''' </summary>
    Friend WithEvents XrTable1 As DevExpress.XtraReports.UI.XRTable
    ''' <summary>
    ''' A DetailReportBand acts as a nested report. It prints its own detail band once per record of
    ''' its own data member, separately from the master Detail band.
    ''' </summary>
    Friend WithEvents DetailReport As DevExpress.XtraReports.UI.DetailReportBand
    ''' <summary>
    ''' Detail1 is a separate DetailBand instance from Detail, so changes to one never affect the
    ''' other.
    ''' </summary>
    Friend WithEvents Detail1 As DevExpress.XtraReports.UI.DetailBand
    ''' <summary>
    ''' A report header band prints once at the start of the report or detail report that contains
    ''' it. ReportHeader and ReportHeader1 are distinct instances.
    ''' </summary>
    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents XrTableRow5 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents xCellProtokolNaslov As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xTblMaticniPodaci As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow3 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell60 As DevExpress.XtraReports.UI.XRTableCell
    ''' <summary>
    ''' A CalculatedField takes its value from an expression evaluated for each data row. Cells can
    ''' bind to it just like an ordinary data field.
    ''' </summary>
    Friend WithEvents cBrojProtokola As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents XrTableRow6 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents xLblKomitent1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xCellKomitent1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow7 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents xLblKomitent2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xCellKomitent2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow8 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents xLblKomitent3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xCellKomitent3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow9 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell17 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell18 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow10 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents xLblRoba As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xCellRoba As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow1 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents xCellRucnoMerenje As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xLblPrevoznik1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xCellPrevoznik1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xLblPrevoznik2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xCellPrevoznik2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xLblPrevoznik3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xCellPrevoznik3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell49 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell56 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow4 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents xLblParam1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xCellParam1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow11 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents xLblParam2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xCellParam2 As DevExpress.XtraReports.UI.XRTableCell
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
    ''' <summary>
    ''' A report footer band prints once, after the last record of the report or detail report that
    ''' contains it. Anything placed there appears only after every row has printed. ReportFooter
    ''' and ReportFooter1 are distinct instances.
    ''' </summary>
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents XrTable4 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow24 As DevExpress.XtraReports.UI.XRTableRow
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
    ''' <summary>
    ''' ReportHeader1 is a second ReportHeaderBand, separate from ReportHeader. Each one prints at
    ''' the start of whichever report level contains it.
    ''' </summary>
    Friend WithEvents ReportHeader1 As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents XrTable5 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow20 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell71 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell72 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell6 As DevExpress.XtraReports.UI.XRTableCell
    ''' <summary>
    ''' A PageFooterBand repeats at the bottom of every printed page, unlike the report footers,
    ''' which print only once.
    ''' </summary>
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents XrTable8 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow22 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell24 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell25 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell28 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow23 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell33 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell36 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell32 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow26 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents xLblParam3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xCellParam3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow27 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents xLblParam4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xCellParam4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow28 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell68 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow29 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell73 As DevExpress.XtraReports.UI.XRTableCell
    ''' <summary>
    ''' XRPictureBox controls display an image. xPicLogo and XrPictureBox1 are two independent
    ''' picture controls.
    ''' </summary>
    Friend WithEvents xPicLogo As DevExpress.XtraReports.UI.XRPictureBox
    ''' <summary>
    ''' A Parameter holds a value that calling code can set before the document is built.
    ''' Expressions and bindings in the report can read it, for example as ?Naziv.
    ''' </summary>
    Friend WithEvents Naziv As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents Grad As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents Adresa As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents XrTableRow30 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell74 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Telefon As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents XrTableRow31 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell75 As DevExpress.XtraReports.UI.XRTableCell
    ''' <summary>
    ''' Tone is declared as a Parameter like Naziv, Grad, Adresa and Telefon, not as a calculated
    ''' field. Its value comes from whatever is assigned before the document is built.
    ''' </summary>
    Friend WithEvents Tone As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents XrTableCell76 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell78 As DevExpress.XtraReports.UI.XRTableCell
    ''' <summary>
    ''' This is a CalculatedField like cBrojProtokola. Its value is produced per row by its
    ''' expression, not stored by code.
    ''' </summary>
    Friend WithEvents cIzmereno As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents XrPictureBox1 As DevExpress.XtraReports.UI.XRPictureBox
    Friend WithEvents XrTableRow32 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cToneIliKG As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents cAmbalaza As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents cUpisanaTara As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents XrTableCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell8 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell9 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell11 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell12 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable3 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow33 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents xLblAmbalaza1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xLblAmbalaza As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xCellAmbalaza As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xLblAmbalazaKG As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow36 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell45 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell29 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow34 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell14 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xLblUpisanaTara As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xCellUpisanaTara As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xLblUpisanaTaraKG As DevExpress.XtraReports.UI.XRTableCell

    ''' <summary>
    ''' Declared with Dim at class level, so this field is private to the class but shared by every
    ''' method in every part of the partial class. Each report instance gets its own copy, which
    ''' starts at 0. The value persists between calls, so a running total stored here lasts as long
    ''' as the instance unless code sets it back to 0.
    ''' </summary>
    Dim sngSumPrvoMerenje As Single
    ''' <summary>
    ''' Single carries a 24-bit mantissa, roughly seven significant digits. For example, 16,777,217
    ''' is stored as 16,777,216, and adding 0.1 to 0 ten times gives a value close to 1 but not
    ''' exactly 1.
    ''' </summary>
    Dim sngSumDrugoMerenje As Single
    ''' <summary>
    ''' This is a plain field, not a CalculatedField, so the report engine never recomputes it. It
    ''' holds whatever value code last stored in it, and a cell shows that value only if code copies
    ''' it into the cell.
    ''' </summary>
    Dim sngNeto As Single

End Class
