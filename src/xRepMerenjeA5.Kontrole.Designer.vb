Partial Class xRepMerenjeA5
    Inherits DevExpress.XtraReports.UI.XtraReport

    Friend WithEvents XrTable5 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow20 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell71 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell72 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents XrTableRow28 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell68 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow29 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell73 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xPicLogo As DevExpress.XtraReports.UI.XRPictureBox
    Friend WithEvents Naziv As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents Grad As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents Adresa As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents Telefon As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents Tone As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents XrTableCell76 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell78 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cIzmereno As DevExpress.XtraReports.UI.CalculatedField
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
    Friend WithEvents XrTable9 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow21 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell7 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow31 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents xCellRucnoMerenje As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xLblRoba As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xCellRoba As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xLblParam1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xCellParam1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xLblParam2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xCellParam2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable8 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow22 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell28 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow23 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell32 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow1 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell15 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell17 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell18 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xLblParam3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xCellParam3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow4 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell21 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell24 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell25 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell33 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xLblParam4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xCellParam4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow5 As DevExpress.XtraReports.UI.XRTableRow
End Class
