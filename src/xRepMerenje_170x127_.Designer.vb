Partial Class xRepMerenje_170x127_
    Inherits DevExpress.XtraReports.UI.XtraReport

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim XrSummary1 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.XrTable1 = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow5 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell41 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableRow6 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.xLblKomitent1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.xCellKomitent1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.xLblPrevoznik1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.xCellPrevoznik1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.xLblRoba = New DevExpress.XtraReports.UI.XRTableCell()
        Me.xCellRoba = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableRow7 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.xLblKomitent2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.xCellKomitent2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.xLblPrevoznik2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.xCellPrevoznik2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.xLblParam1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.xCellParam1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableRow8 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.xLblKomitent3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.xCellKomitent3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.xLblPrevoznik3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.xCellPrevoznik3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.xLblParam2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.xCellParam2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableRow1 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell15 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell17 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell18 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.xLblParam3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.xCellParam3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableRow4 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell21 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell24 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell25 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell33 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.xLblParam4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.xCellParam4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.DetailReport = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.Detail1 = New DevExpress.XtraReports.UI.DetailBand()
        Me.XrTable3 = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow33 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.xLblAmbalaza1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.xLblAmbalaza = New DevExpress.XtraReports.UI.XRTableCell()
        Me.xCellAmbalaza = New DevExpress.XtraReports.UI.XRTableCell()
        Me.xLblAmbalazaKG = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableRow34 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell14 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.xLblUpisanaTara = New DevExpress.XtraReports.UI.XRTableCell()
        Me.xCellUpisanaTara = New DevExpress.XtraReports.UI.XRTableCell()
        Me.xLblUpisanaTaraKG = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableRow36 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell45 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable7 = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow25 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell29 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell76 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable6 = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow2 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell38 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell39 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableRow12 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell43 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell44 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableRow18 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell61 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell62 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableRow19 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell65 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell67 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable2 = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow13 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell13 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell16 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableRow14 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell22 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell23 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell8 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableRow15 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell26 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell27 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell9 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableRow16 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell30 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell31 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell11 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableRow17 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell34 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell35 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell12 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.XrTable4 = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow24 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.xCellSumNetoNeto = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell86 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.xLblNeto = New DevExpress.XtraReports.UI.XRTableCell()
        Me.xCellNeto = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell78 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ReportHeader1 = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.XrTable5 = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow20 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell71 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell72 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell6 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ReportHeader = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.XrTable9 = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow21 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell7 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableRow31 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.xCellRucnoMerenje = New DevExpress.XtraReports.UI.XRTableCell()
        Me.xTblMaticniPodaci = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow3 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell60 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Naziv = New DevExpress.XtraReports.Parameters.Parameter()
        Me.XrTableRow28 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell68 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Adresa = New DevExpress.XtraReports.Parameters.Parameter()
        Me.XrTableRow29 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell73 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Grad = New DevExpress.XtraReports.Parameters.Parameter()
        Me.xPicLogo = New DevExpress.XtraReports.UI.XRPictureBox()
        Me.Telefon = New DevExpress.XtraReports.Parameters.Parameter()
        Me.cBrojProtokola = New DevExpress.XtraReports.UI.CalculatedField()
        Me.cKomitentAdresa = New DevExpress.XtraReports.UI.CalculatedField()
        Me.cPrevoznikAdresa = New DevExpress.XtraReports.UI.CalculatedField()
        Me.ReportFooter1 = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.XrTable8 = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow22 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell28 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableRow23 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell32 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableRow9 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell19 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Tone = New DevExpress.XtraReports.Parameters.Parameter()
        Me.cIzmereno = New DevExpress.XtraReports.UI.CalculatedField()
        Me.cToneIliKG = New DevExpress.XtraReports.UI.CalculatedField()
        Me.cAmbalaza = New DevExpress.XtraReports.UI.CalculatedField()
        Me.cUpisanaTara = New DevExpress.XtraReports.UI.CalculatedField()
        CType(Me.XrTable1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTable3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTable7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTable6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTable2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTable4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTable5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTable9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xTblMaticniPodaci, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTable8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrTable1})
        Me.Detail.Dpi = 254.0!
        Me.Detail.HeightF = 185.2917!
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrTable1
        '
        Me.XrTable1.Dpi = 254.0!
        Me.XrTable1.Font = New DevExpress.Drawing.DXFont("Calibri", 9.0!)
        Me.XrTable1.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrTable1.Name = "XrTable1"
        Me.XrTable1.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow5, Me.XrTableRow6, Me.XrTableRow7, Me.XrTableRow8, Me.XrTableRow1, Me.XrTableRow4})
        Me.XrTable1.SizeF = New System.Drawing.SizeF(1600.0!, 185.2917!)
        Me.XrTable1.StylePriority.UseFont = False
        '
        'XrTableRow5
        '
        Me.XrTableRow5.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell41})
        Me.XrTableRow5.Dpi = 254.0!
        Me.XrTableRow5.Name = "XrTableRow5"
        Me.XrTableRow5.Weight = 0.15776959140687824R
        '
        'XrTableCell41
        '
        Me.XrTableCell41.Borders = DevExpress.XtraPrinting.BorderSide.Top
        Me.XrTableCell41.Dpi = 254.0!
        Me.XrTableCell41.Font = New DevExpress.Drawing.DXFont("Calibri", 10.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.XrTableCell41.Name = "XrTableCell41"
        Me.XrTableCell41.StylePriority.UseBorders = False
        Me.XrTableCell41.StylePriority.UseFont = False
        Me.XrTableCell41.Weight = 0.9845470168494774R
        '
        'XrTableRow6
        '
        Me.XrTableRow6.BackColor = System.Drawing.Color.Transparent
        Me.XrTableRow6.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.xLblKomitent1, Me.xCellKomitent1, Me.xLblPrevoznik1, Me.xCellPrevoznik1, Me.xLblRoba, Me.xCellRoba})
        Me.XrTableRow6.Dpi = 254.0!
        Me.XrTableRow6.Font = New DevExpress.Drawing.DXFont("Calibri", 9.75!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.XrTableRow6.Name = "XrTableRow6"
        Me.XrTableRow6.StylePriority.UseBackColor = False
        Me.XrTableRow6.StylePriority.UseFont = False
        Me.XrTableRow6.Weight = 0.2767845386302349R
        '
        'xLblKomitent1
        '
        Me.xLblKomitent1.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.xLblKomitent1.CanGrow = False
        Me.xLblKomitent1.Dpi = 254.0!
        Me.xLblKomitent1.Font = New DevExpress.Drawing.DXFont("Calibri", 10.0!, DevExpress.Drawing.DXFontStyle.Italic)
        Me.xLblKomitent1.Name = "xLblKomitent1"
        Me.xLblKomitent1.StylePriority.UseBorders = False
        Me.xLblKomitent1.StylePriority.UseFont = False
        Me.xLblKomitent1.Tag = "150"
        Me.xLblKomitent1.Text = "Komitent:"
        Me.xLblKomitent1.Weight = 0.10255697090023168R
        '
        'xCellKomitent1
        '
        Me.xCellKomitent1.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.xCellKomitent1.CanGrow = False
        Me.xCellKomitent1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tDokument.KomitentNaziv")})
        Me.xCellKomitent1.Dpi = 254.0!
        Me.xCellKomitent1.Font = New DevExpress.Drawing.DXFont("Calibri", 10.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.xCellKomitent1.Name = "xCellKomitent1"
        Me.xCellKomitent1.StylePriority.UseBorders = False
        Me.xCellKomitent1.StylePriority.UseFont = False
        Me.xCellKomitent1.Weight = 0.2358810382331432R
        '
        'xLblPrevoznik1
        '
        Me.xLblPrevoznik1.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.xLblPrevoznik1.CanGrow = False
        Me.xLblPrevoznik1.Dpi = 254.0!
        Me.xLblPrevoznik1.Font = New DevExpress.Drawing.DXFont("Calibri", 10.0!, DevExpress.Drawing.DXFontStyle.Italic)
        Me.xLblPrevoznik1.Name = "xLblPrevoznik1"
        Me.xLblPrevoznik1.StylePriority.UseBorders = False
        Me.xLblPrevoznik1.StylePriority.UseFont = False
        Me.xLblPrevoznik1.Tag = "151"
        Me.xLblPrevoznik1.Text = "Prevoznik:"
        Me.xLblPrevoznik1.Weight = 0.10255697538446944R
        '
        'xCellPrevoznik1
        '
        Me.xCellPrevoznik1.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.xCellPrevoznik1.CanGrow = False
        Me.xCellPrevoznik1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tDokument.PrevoznikNaziv")})
        Me.xCellPrevoznik1.Dpi = 254.0!
        Me.xCellPrevoznik1.Font = New DevExpress.Drawing.DXFont("Calibri", 10.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.xCellPrevoznik1.Name = "xCellPrevoznik1"
        Me.xCellPrevoznik1.StylePriority.UseBorders = False
        Me.xCellPrevoznik1.StylePriority.UseFont = False
        Me.xCellPrevoznik1.Weight = 0.23588104814235128R
        '
        'xLblRoba
        '
        Me.xLblRoba.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.xLblRoba.CanGrow = False
        Me.xLblRoba.Dpi = 254.0!
        Me.xLblRoba.Font = New DevExpress.Drawing.DXFont("Calibri", 10.0!, DevExpress.Drawing.DXFontStyle.Italic)
        Me.xLblRoba.Name = "xLblRoba"
        Me.xLblRoba.StylePriority.UseBorders = False
        Me.xLblRoba.StylePriority.UseFont = False
        Me.xLblRoba.Tag = "60"
        Me.xLblRoba.Text = "Roba:"
        Me.xLblRoba.Weight = 0.14768214055591172R
        '
        'xCellRoba
        '
        Me.xCellRoba.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.xCellRoba.CanGrow = False
        Me.xCellRoba.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tDokument.RobaNaziv")})
        Me.xCellRoba.Dpi = 254.0!
        Me.xCellRoba.Font = New DevExpress.Drawing.DXFont("Calibri", 10.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.xCellRoba.Name = "xCellRoba"
        Me.xCellRoba.StylePriority.UseBorders = False
        Me.xCellRoba.StylePriority.UseFont = False
        Me.xCellRoba.Text = "xCellRoba"
        Me.xCellRoba.Weight = 0.15998884363337007R
        '
        'XrTableRow7
        '
        Me.XrTableRow7.BackColor = System.Drawing.Color.Transparent
        Me.XrTableRow7.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.xLblKomitent2, Me.xCellKomitent2, Me.xLblPrevoznik2, Me.xCellPrevoznik2, Me.xLblParam1, Me.xCellParam1})
        Me.XrTableRow7.Dpi = 254.0!
        Me.XrTableRow7.Name = "XrTableRow7"
        Me.XrTableRow7.StylePriority.UseBackColor = False
        Me.XrTableRow7.Weight = 0.2976751248780164R
        '
        'xLblKomitent2
        '
        Me.xLblKomitent2.CanGrow = False
        Me.xLblKomitent2.Dpi = 254.0!
        Me.xLblKomitent2.Font = New DevExpress.Drawing.DXFont("Calibri", 10.0!, DevExpress.Drawing.DXFontStyle.Italic)
        Me.xLblKomitent2.Name = "xLblKomitent2"
        Me.xLblKomitent2.StylePriority.UseFont = False
        Me.xLblKomitent2.Tag = "152"
        Me.xLblKomitent2.Text = "Adresa:"
        Me.xLblKomitent2.Weight = 0.10255697090023168R
        '
        'xCellKomitent2
        '
        Me.xCellKomitent2.CanGrow = False
        Me.xCellKomitent2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tDokument.cKomitentAdresa")})
        Me.xCellKomitent2.Dpi = 254.0!
        Me.xCellKomitent2.Font = New DevExpress.Drawing.DXFont("Calibri", 10.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.xCellKomitent2.Name = "xCellKomitent2"
        Me.xCellKomitent2.StylePriority.UseFont = False
        Me.xCellKomitent2.Weight = 0.2358810376053899R
        '
        'xLblPrevoznik2
        '
        Me.xLblPrevoznik2.CanGrow = False
        Me.xLblPrevoznik2.Dpi = 254.0!
        Me.xLblPrevoznik2.Font = New DevExpress.Drawing.DXFont("Calibri", 10.0!, DevExpress.Drawing.DXFontStyle.Italic)
        Me.xLblPrevoznik2.Name = "xLblPrevoznik2"
        Me.xLblPrevoznik2.StylePriority.UseFont = False
        Me.xLblPrevoznik2.Tag = "152"
        Me.xLblPrevoznik2.Text = "Adresa:"
        Me.xLblPrevoznik2.Weight = 0.10255697601222269R
        '
        'xCellPrevoznik2
        '
        Me.xCellPrevoznik2.CanGrow = False
        Me.xCellPrevoznik2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tDokument.cPrevoznikAdresa")})
        Me.xCellPrevoznik2.Dpi = 254.0!
        Me.xCellPrevoznik2.Font = New DevExpress.Drawing.DXFont("Calibri", 10.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.xCellPrevoznik2.Name = "xCellPrevoznik2"
        Me.xCellPrevoznik2.StylePriority.UseFont = False
        Me.xCellPrevoznik2.Weight = 0.23588104814235128R
        '
        'xLblParam1
        '
        Me.xLblParam1.CanGrow = False
        Me.xLblParam1.Dpi = 254.0!
        Me.xLblParam1.Font = New DevExpress.Drawing.DXFont("Calibri", 10.0!, DevExpress.Drawing.DXFontStyle.Italic)
        Me.xLblParam1.Name = "xLblParam1"
        Me.xLblParam1.StylePriority.UseFont = False
        Me.xLblParam1.Text = "Parametar1:"
        Me.xLblParam1.Weight = 0.14768214055591172R
        '
        'xCellParam1
        '
        Me.xCellParam1.CanGrow = False
        Me.xCellParam1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tDokument.Parametar1")})
        Me.xCellParam1.Dpi = 254.0!
        Me.xCellParam1.Font = New DevExpress.Drawing.DXFont("Calibri", 10.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.xCellParam1.Name = "xCellParam1"
        Me.xCellParam1.StylePriority.UseFont = False
        Me.xCellParam1.Text = "xCellParam1"
        Me.xCellParam1.Weight = 0.15998884363337007R
        '
        'XrTableRow8
        '
        Me.XrTableRow8.BackColor = System.Drawing.Color.Transparent
        Me.XrTableRow8.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.xLblKomitent3, Me.xCellKomitent3, Me.xLblPrevoznik3, Me.xCellPrevoznik3, Me.xLblParam2, Me.xCellParam2})
        Me.XrTableRow8.Dpi = 254.0!
        Me.XrTableRow8.Name = "XrTableRow8"
        Me.XrTableRow8.StylePriority.UseBackColor = False
        Me.XrTableRow8.Weight = 0.29767501577190764R
        '
        'xLblKomitent3
        '
        Me.xLblKomitent3.CanGrow = False
        Me.xLblKomitent3.Dpi = 254.0!
        Me.xLblKomitent3.Font = New DevExpress.Drawing.DXFont("Calibri", 10.0!, DevExpress.Drawing.DXFontStyle.Italic)
        Me.xLblKomitent3.Name = "xLblKomitent3"
        Me.xLblKomitent3.StylePriority.UseFont = False
        Me.xLblKomitent3.Tag = "153"
        Me.xLblKomitent3.Text = "Telefon:"
        Me.xLblKomitent3.Weight = 0.10255697090023168R
        '
        'xCellKomitent3
        '
        Me.xCellKomitent3.CanGrow = False
        Me.xCellKomitent3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tDokument.KomitentTelefon")})
        Me.xCellKomitent3.Dpi = 254.0!
        Me.xCellKomitent3.Font = New DevExpress.Drawing.DXFont("Calibri", 10.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.xCellKomitent3.Name = "xCellKomitent3"
        Me.xCellKomitent3.StylePriority.UseFont = False
        Me.xCellKomitent3.Weight = 0.2358810376053899R
        '
        'xLblPrevoznik3
        '
        Me.xLblPrevoznik3.CanGrow = False
        Me.xLblPrevoznik3.Dpi = 254.0!
        Me.xLblPrevoznik3.Font = New DevExpress.Drawing.DXFont("Calibri", 10.0!, DevExpress.Drawing.DXFontStyle.Italic)
        Me.xLblPrevoznik3.Name = "xLblPrevoznik3"
        Me.xLblPrevoznik3.StylePriority.UseFont = False
        Me.xLblPrevoznik3.Tag = "153"
        Me.xLblPrevoznik3.Text = "Telefon:"
        Me.xLblPrevoznik3.Weight = 0.10255697601222269R
        '
        'xCellPrevoznik3
        '
        Me.xCellPrevoznik3.CanGrow = False
        Me.xCellPrevoznik3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tDokument.PrevoznikTelefon")})
        Me.xCellPrevoznik3.Dpi = 254.0!
        Me.xCellPrevoznik3.Font = New DevExpress.Drawing.DXFont("Calibri", 10.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.xCellPrevoznik3.Name = "xCellPrevoznik3"
        Me.xCellPrevoznik3.StylePriority.UseFont = False
        Me.xCellPrevoznik3.Weight = 0.23588104814235128R
        '
        'xLblParam2
        '
        Me.xLblParam2.CanGrow = False
        Me.xLblParam2.Dpi = 254.0!
        Me.xLblParam2.Font = New DevExpress.Drawing.DXFont("Calibri", 10.0!, DevExpress.Drawing.DXFontStyle.Italic)
        Me.xLblParam2.Name = "xLblParam2"
        Me.xLblParam2.StylePriority.UseFont = False
        Me.xLblParam2.Text = "Parametar2:"
        Me.xLblParam2.Weight = 0.14768214055591172R
        '
        'xCellParam2
        '
        Me.xCellParam2.CanGrow = False
        Me.xCellParam2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tDokument.Parametar2")})
        Me.xCellParam2.Dpi = 254.0!
        Me.xCellParam2.Font = New DevExpress.Drawing.DXFont("Calibri", 10.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.xCellParam2.Name = "xCellParam2"
        Me.xCellParam2.StylePriority.UseFont = False
        Me.xCellParam2.Text = "xCellParam2"
        Me.xCellParam2.Weight = 0.15998884363337007R
        '
        'XrTableRow1
        '
        Me.XrTableRow1.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell5, Me.XrTableCell15, Me.XrTableCell17, Me.XrTableCell18, Me.xLblParam3, Me.xCellParam3})
        Me.XrTableRow1.Dpi = 254.0!
        Me.XrTableRow1.Name = "XrTableRow1"
        Me.XrTableRow1.Weight = 0.04123142236730781R
        '
        'XrTableCell5
        '
        Me.XrTableCell5.Dpi = 254.0!
        Me.XrTableCell5.Font = New DevExpress.Drawing.DXFont("Calibri", 10.0!, DevExpress.Drawing.DXFontStyle.Italic)
        Me.XrTableCell5.Name = "XrTableCell5"
        Me.XrTableCell5.StylePriority.UseFont = False
        Me.XrTableCell5.Weight = 0.10255697090023168R
        '
        'XrTableCell15
        '
        Me.XrTableCell15.Dpi = 254.0!
        Me.XrTableCell15.Font = New DevExpress.Drawing.DXFont("Calibri", 10.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.XrTableCell15.Name = "XrTableCell15"
        Me.XrTableCell15.StylePriority.UseFont = False
        Me.XrTableCell15.Weight = 0.2358810376053899R
        '
        'XrTableCell17
        '
        Me.XrTableCell17.Dpi = 254.0!
        Me.XrTableCell17.Font = New DevExpress.Drawing.DXFont("Calibri", 10.0!, DevExpress.Drawing.DXFontStyle.Italic)
        Me.XrTableCell17.Name = "XrTableCell17"
        Me.XrTableCell17.StylePriority.UseFont = False
        Me.XrTableCell17.Weight = 0.10255697601222269R
        '
        'XrTableCell18
        '
        Me.XrTableCell18.Dpi = 254.0!
        Me.XrTableCell18.Font = New DevExpress.Drawing.DXFont("Calibri", 10.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.XrTableCell18.Name = "XrTableCell18"
        Me.XrTableCell18.StylePriority.UseFont = False
        Me.XrTableCell18.Weight = 0.23588104814235128R
        '
        'xLblParam3
        '
        Me.xLblParam3.CanGrow = False
        Me.xLblParam3.Dpi = 254.0!
        Me.xLblParam3.Font = New DevExpress.Drawing.DXFont("Calibri", 10.0!, DevExpress.Drawing.DXFontStyle.Italic)
        Me.xLblParam3.Name = "xLblParam3"
        Me.xLblParam3.StylePriority.UseFont = False
        Me.xLblParam3.Text = "Parametar3:"
        Me.xLblParam3.Weight = 0.10419793056840897R
        '
        'xCellParam3
        '
        Me.xCellParam3.CanGrow = False
        Me.xCellParam3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tDokument.Parametar3")})
        Me.xCellParam3.Dpi = 254.0!
        Me.xCellParam3.Font = New DevExpress.Drawing.DXFont("Calibri", 10.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.xCellParam3.Name = "xCellParam3"
        Me.xCellParam3.StylePriority.UseFont = False
        Me.xCellParam3.Text = "xCellParam3"
        Me.xCellParam3.Weight = 0.20347305362087284R
        '
        'XrTableRow4
        '
        Me.XrTableRow4.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell21, Me.XrTableCell24, Me.XrTableCell25, Me.XrTableCell33, Me.xLblParam4, Me.xCellParam4})
        Me.XrTableRow4.Dpi = 254.0!
        Me.XrTableRow4.Name = "XrTableRow4"
        Me.XrTableRow4.Weight = 0.03148926107264882R
        '
        'XrTableCell21
        '
        Me.XrTableCell21.Dpi = 254.0!
        Me.XrTableCell21.Font = New DevExpress.Drawing.DXFont("Calibri", 10.0!, DevExpress.Drawing.DXFontStyle.Italic)
        Me.XrTableCell21.Name = "XrTableCell21"
        Me.XrTableCell21.StylePriority.UseFont = False
        Me.XrTableCell21.Weight = 0.10255697090023168R
        '
        'XrTableCell24
        '
        Me.XrTableCell24.Dpi = 254.0!
        Me.XrTableCell24.Font = New DevExpress.Drawing.DXFont("Calibri", 10.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.XrTableCell24.Name = "XrTableCell24"
        Me.XrTableCell24.StylePriority.UseFont = False
        Me.XrTableCell24.Weight = 0.2358810376053899R
        '
        'XrTableCell25
        '
        Me.XrTableCell25.Dpi = 254.0!
        Me.XrTableCell25.Font = New DevExpress.Drawing.DXFont("Calibri", 10.0!, DevExpress.Drawing.DXFontStyle.Italic)
        Me.XrTableCell25.Name = "XrTableCell25"
        Me.XrTableCell25.StylePriority.UseFont = False
        Me.XrTableCell25.Weight = 0.10255697601222269R
        '
        'XrTableCell33
        '
        Me.XrTableCell33.Dpi = 254.0!
        Me.XrTableCell33.Font = New DevExpress.Drawing.DXFont("Calibri", 10.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.XrTableCell33.Name = "XrTableCell33"
        Me.XrTableCell33.StylePriority.UseFont = False
        Me.XrTableCell33.Weight = 0.23588104814235128R
        '
        'xLblParam4
        '
        Me.xLblParam4.CanGrow = False
        Me.xLblParam4.Dpi = 254.0!
        Me.xLblParam4.Font = New DevExpress.Drawing.DXFont("Calibri", 10.0!, DevExpress.Drawing.DXFontStyle.Italic)
        Me.xLblParam4.Name = "xLblParam4"
        Me.xLblParam4.StylePriority.UseFont = False
        Me.xLblParam4.Text = "Parametar4:"
        Me.xLblParam4.Weight = 0.10419793056840897R
        '
        'xCellParam4
        '
        Me.xCellParam4.CanGrow = False
        Me.xCellParam4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tDokument.Parametar4")})
        Me.xCellParam4.Dpi = 254.0!
        Me.xCellParam4.Font = New DevExpress.Drawing.DXFont("Calibri", 10.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.xCellParam4.Name = "xCellParam4"
        Me.xCellParam4.StylePriority.UseFont = False
        Me.xCellParam4.Text = "xCellParam4"
        Me.xCellParam4.Weight = 0.20347305362087284R
        '
        'TopMargin
        '
        Me.TopMargin.Dpi = 254.0!
        Me.TopMargin.HeightF = 50.0!
        Me.TopMargin.Name = "TopMargin"
        Me.TopMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.TopMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'BottomMargin
        '
        Me.BottomMargin.Dpi = 254.0!
        Me.BottomMargin.HeightF = 50.0!
        Me.BottomMargin.Name = "BottomMargin"
        Me.BottomMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.BottomMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'DetailReport
        '
        Me.DetailReport.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail1, Me.ReportFooter, Me.ReportHeader1})
        Me.DetailReport.DataMember = "tDokument.DetaljiRel"
        Me.DetailReport.Dpi = 254.0!
        Me.DetailReport.Level = 0
        Me.DetailReport.Name = "DetailReport"
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrTable3, Me.XrTable7, Me.XrTable6, Me.XrTable2})
        Me.Detail1.Dpi = 254.0!
        Me.Detail1.HeightF = 205.2917!
        Me.Detail1.Name = "Detail1"
        '
        'XrTable3
        '
        Me.XrTable3.Dpi = 254.0!
        Me.XrTable3.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 200.0001!)
        Me.XrTable3.Name = "XrTable3"
        Me.XrTable3.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow33, Me.XrTableRow34, Me.XrTableRow36})
        Me.XrTable3.SizeF = New System.Drawing.SizeF(1600.0!, 5.291672!)
        '
        'XrTableRow33
        '
        Me.XrTableRow33.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.xLblAmbalaza1, Me.xLblAmbalaza, Me.xCellAmbalaza, Me.xLblAmbalazaKG})
        Me.XrTableRow33.Dpi = 254.0!
        Me.XrTableRow33.Name = "XrTableRow33"
        Me.XrTableRow33.Weight = 0.043620198874824156R
        '
        'xLblAmbalaza1
        '
        Me.xLblAmbalaza1.Dpi = 254.0!
        Me.xLblAmbalaza1.Name = "xLblAmbalaza1"
        Me.xLblAmbalaza1.Weight = 0.3193793182591366R
        '
        'xLblAmbalaza
        '
        Me.xLblAmbalaza.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.xLblAmbalaza.Dpi = 254.0!
        Me.xLblAmbalaza.Font = New DevExpress.Drawing.DXFont("Calibri", 12.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.xLblAmbalaza.Name = "xLblAmbalaza"
        Me.xLblAmbalaza.StylePriority.UseBorders = False
        Me.xLblAmbalaza.StylePriority.UseFont = False
        Me.xLblAmbalaza.StylePriority.UseTextAlignment = False
        Me.xLblAmbalaza.Tag = "165"
        Me.xLblAmbalaza.Text = "Ambalaža:"
        Me.xLblAmbalaza.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.xLblAmbalaza.Weight = 0.14992141718634136R
        '
        'xCellAmbalaza
        '
        Me.xCellAmbalaza.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.xCellAmbalaza.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tDokument.DetaljiRel.cAmbalaza")})
        Me.xCellAmbalaza.Dpi = 254.0!
        Me.xCellAmbalaza.Font = New DevExpress.Drawing.DXFont("Calibri", 14.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.xCellAmbalaza.Name = "xCellAmbalaza"
        Me.xCellAmbalaza.StylePriority.UseBorders = False
        Me.xCellAmbalaza.StylePriority.UseFont = False
        Me.xCellAmbalaza.StylePriority.UseTextAlignment = False
        Me.xCellAmbalaza.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.xCellAmbalaza.Weight = 0.08345481493072067R
        '
        'xLblAmbalazaKG
        '
        Me.xLblAmbalazaKG.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.xLblAmbalazaKG.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tDokument.cToneIliKG")})
        Me.xLblAmbalazaKG.Dpi = 254.0!
        Me.xLblAmbalazaKG.Font = New DevExpress.Drawing.DXFont("Calibri", 14.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.xLblAmbalazaKG.Name = "xLblAmbalazaKG"
        Me.xLblAmbalazaKG.StylePriority.UseBorders = False
        Me.xLblAmbalazaKG.StylePriority.UseFont = False
        Me.xLblAmbalazaKG.StylePriority.UseTextAlignment = False
        Me.xLblAmbalazaKG.Text = "kg"
        Me.xLblAmbalazaKG.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.xLblAmbalazaKG.Weight = 0.02484539645842784R
        '
        'XrTableRow34
        '
        Me.XrTableRow34.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell14, Me.xLblUpisanaTara, Me.xCellUpisanaTara, Me.xLblUpisanaTaraKG})
        Me.XrTableRow34.Dpi = 254.0!
        Me.XrTableRow34.Name = "XrTableRow34"
        Me.XrTableRow34.Weight = 0.047698768866869995R
        '
        'XrTableCell14
        '
        Me.XrTableCell14.Dpi = 254.0!
        Me.XrTableCell14.Name = "XrTableCell14"
        Me.XrTableCell14.Weight = 0.3193793182591366R
        '
        'xLblUpisanaTara
        '
        Me.xLblUpisanaTara.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.xLblUpisanaTara.Dpi = 254.0!
        Me.xLblUpisanaTara.Font = New DevExpress.Drawing.DXFont("Calibri", 12.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.xLblUpisanaTara.Name = "xLblUpisanaTara"
        Me.xLblUpisanaTara.StylePriority.UseBorders = False
        Me.xLblUpisanaTara.StylePriority.UseFont = False
        Me.xLblUpisanaTara.StylePriority.UseTextAlignment = False
        Me.xLblUpisanaTara.Tag = "166"
        Me.xLblUpisanaTara.Text = "Upisana tara:"
        Me.xLblUpisanaTara.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.xLblUpisanaTara.Weight = 0.14992141718634136R
        '
        'xCellUpisanaTara
        '
        Me.xCellUpisanaTara.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.xCellUpisanaTara.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tDokument.cUpisanaTara")})
        Me.xCellUpisanaTara.Dpi = 254.0!
        Me.xCellUpisanaTara.Font = New DevExpress.Drawing.DXFont("Calibri", 14.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.xCellUpisanaTara.Name = "xCellUpisanaTara"
        Me.xCellUpisanaTara.StylePriority.UseBorders = False
        Me.xCellUpisanaTara.StylePriority.UseFont = False
        Me.xCellUpisanaTara.StylePriority.UseTextAlignment = False
        Me.xCellUpisanaTara.Text = "xCellUpisanaTara"
        Me.xCellUpisanaTara.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.xCellUpisanaTara.Weight = 0.08345481493072067R
        '
        'xLblUpisanaTaraKG
        '
        Me.xLblUpisanaTaraKG.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.xLblUpisanaTaraKG.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tDokument.cToneIliKG")})
        Me.xLblUpisanaTaraKG.Dpi = 254.0!
        Me.xLblUpisanaTaraKG.Font = New DevExpress.Drawing.DXFont("Calibri", 14.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.xLblUpisanaTaraKG.Name = "xLblUpisanaTaraKG"
        Me.xLblUpisanaTaraKG.StylePriority.UseBorders = False
        Me.xLblUpisanaTaraKG.StylePriority.UseFont = False
        Me.xLblUpisanaTaraKG.StylePriority.UseTextAlignment = False
        Me.xLblUpisanaTaraKG.Text = "xLblUpisanaTaraKG"
        Me.xLblUpisanaTaraKG.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.xLblUpisanaTaraKG.Weight = 0.02484539645842784R
        '
        'XrTableRow36
        '
        Me.XrTableRow36.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell45})
        Me.XrTableRow36.Dpi = 254.0!
        Me.XrTableRow36.Name = "XrTableRow36"
        Me.XrTableRow36.Weight = 0.09947283452499012R
        '
        'XrTableCell45
        '
        Me.XrTableCell45.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrTableCell45.Dpi = 254.0!
        Me.XrTableCell45.Font = New DevExpress.Drawing.DXFont("Calibri", 14.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.XrTableCell45.Name = "XrTableCell45"
        Me.XrTableCell45.StylePriority.UseBorders = False
        Me.XrTableCell45.StylePriority.UseFont = False
        Me.XrTableCell45.StylePriority.UseTextAlignment = False
        Me.XrTableCell45.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrTableCell45.Weight = 0.5776009468346266R
        '
        'XrTable7
        '
        Me.XrTable7.Dpi = 254.0!
        Me.XrTable7.Font = New DevExpress.Drawing.DXFont("Calibri", 16.0!)
        Me.XrTable7.LocationFloat = New DevExpress.Utils.PointFloat(1300.0!, 0.0!)
        Me.XrTable7.Name = "XrTable7"
        Me.XrTable7.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow25})
        Me.XrTable7.SizeF = New System.Drawing.SizeF(300.0!, 200.0!)
        Me.XrTable7.StylePriority.UseFont = False
        '
        'XrTableRow25
        '
        Me.XrTableRow25.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell29, Me.XrTableCell76})
        Me.XrTableRow25.Dpi = 254.0!
        Me.XrTableRow25.Name = "XrTableRow25"
        Me.XrTableRow25.Weight = 1.1179157094655912R
        '
        'XrTableCell29
        '
        Me.XrTableCell29.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrTableCell29.CanGrow = False
        Me.XrTableCell29.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tDokument.DetaljiRel.cIzmereno")})
        Me.XrTableCell29.Dpi = 254.0!
        Me.XrTableCell29.Font = New DevExpress.Drawing.DXFont("Calibri", 14.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.XrTableCell29.Name = "XrTableCell29"
        Me.XrTableCell29.StylePriority.UseBorders = False
        Me.XrTableCell29.StylePriority.UseFont = False
        Me.XrTableCell29.StylePriority.UseTextAlignment = False
        Me.XrTableCell29.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrTableCell29.Weight = 0.21080905237206812R
        '
        'XrTableCell76
        '
        Me.XrTableCell76.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrTableCell76.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tDokument.cToneIliKG")})
        Me.XrTableCell76.Dpi = 254.0!
        Me.XrTableCell76.Font = New DevExpress.Drawing.DXFont("Calibri", 14.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.XrTableCell76.Name = "XrTableCell76"
        Me.XrTableCell76.StylePriority.UseBorders = False
        Me.XrTableCell76.StylePriority.UseFont = False
        Me.XrTableCell76.StylePriority.UseTextAlignment = False
        Me.XrTableCell76.Text = "kg"
        Me.XrTableCell76.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrTableCell76.Weight = 0.06486407989608481R
        '
        'XrTable6
        '
        Me.XrTable6.Dpi = 254.0!
        Me.XrTable6.LocationFloat = New DevExpress.Utils.PointFloat(680.0!, 0.0!)
        Me.XrTable6.Name = "XrTable6"
        Me.XrTable6.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow2, Me.XrTableRow12, Me.XrTableRow18, Me.XrTableRow19})
        Me.XrTable6.SizeF = New System.Drawing.SizeF(620.0!, 200.0!)
        '
        'XrTableRow2
        '
        Me.XrTableRow2.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell38, Me.XrTableCell39})
        Me.XrTableRow2.Dpi = 254.0!
        Me.XrTableRow2.Name = "XrTableRow2"
        Me.XrTableRow2.Weight = 0.35773331001234654R
        '
        'XrTableCell38
        '
        Me.XrTableCell38.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrTableCell38.CanGrow = False
        Me.XrTableCell38.Dpi = 254.0!
        Me.XrTableCell38.Font = New DevExpress.Drawing.DXFont("Calibri", 9.0!)
        Me.XrTableCell38.Name = "XrTableCell38"
        Me.XrTableCell38.StylePriority.UseBorders = False
        Me.XrTableCell38.StylePriority.UseFont = False
        Me.XrTableCell38.Tag = "161"
        Me.XrTableCell38.Text = "Vozač:"
        Me.XrTableCell38.Weight = 0.06967259809340604R
        '
        'XrTableCell39
        '
        Me.XrTableCell39.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrTableCell39.CanGrow = False
        Me.XrTableCell39.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tDokument.DetaljiRel.Vozac")})
        Me.XrTableCell39.Dpi = 254.0!
        Me.XrTableCell39.Font = New DevExpress.Drawing.DXFont("Calibri", 9.0!)
        Me.XrTableCell39.Name = "XrTableCell39"
        Me.XrTableCell39.StylePriority.UseBorders = False
        Me.XrTableCell39.StylePriority.UseFont = False
        Me.XrTableCell39.Weight = 0.14631239699518098R
        '
        'XrTableRow12
        '
        Me.XrTableRow12.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell43, Me.XrTableCell44})
        Me.XrTableRow12.Dpi = 254.0!
        Me.XrTableRow12.Name = "XrTableRow12"
        Me.XrTableRow12.Weight = 0.35773294669021216R
        '
        'XrTableCell43
        '
        Me.XrTableCell43.CanGrow = False
        Me.XrTableCell43.Dpi = 254.0!
        Me.XrTableCell43.Font = New DevExpress.Drawing.DXFont("Calibri", 9.0!)
        Me.XrTableCell43.Name = "XrTableCell43"
        Me.XrTableCell43.StylePriority.UseFont = False
        Me.XrTableCell43.Tag = "162"
        Me.XrTableCell43.Text = "Br. LK:"
        Me.XrTableCell43.Weight = 0.06967259809340604R
        '
        'XrTableCell44
        '
        Me.XrTableCell44.CanGrow = False
        Me.XrTableCell44.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tDokument.DetaljiRel.LkBroj")})
        Me.XrTableCell44.Dpi = 254.0!
        Me.XrTableCell44.Font = New DevExpress.Drawing.DXFont("Calibri", 9.0!)
        Me.XrTableCell44.Name = "XrTableCell44"
        Me.XrTableCell44.StylePriority.UseFont = False
        Me.XrTableCell44.Weight = 0.14631239699518098R
        '
        'XrTableRow18
        '
        Me.XrTableRow18.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell61, Me.XrTableCell62})
        Me.XrTableRow18.Dpi = 254.0!
        Me.XrTableRow18.Name = "XrTableRow18"
        Me.XrTableRow18.Weight = 0.3577332537338322R
        '
        'XrTableCell61
        '
        Me.XrTableCell61.CanGrow = False
        Me.XrTableCell61.Dpi = 254.0!
        Me.XrTableCell61.Font = New DevExpress.Drawing.DXFont("Calibri", 9.0!)
        Me.XrTableCell61.Name = "XrTableCell61"
        Me.XrTableCell61.StylePriority.UseFont = False
        Me.XrTableCell61.Tag = "163"
        Me.XrTableCell61.Text = "Registracija:"
        Me.XrTableCell61.Weight = 0.06967259809340604R
        '
        'XrTableCell62
        '
        Me.XrTableCell62.CanGrow = False
        Me.XrTableCell62.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tDokument.DetaljiRel.RegistarskaOznaka")})
        Me.XrTableCell62.Dpi = 254.0!
        Me.XrTableCell62.Font = New DevExpress.Drawing.DXFont("Calibri", 9.0!)
        Me.XrTableCell62.Name = "XrTableCell62"
        Me.XrTableCell62.StylePriority.UseFont = False
        Me.XrTableCell62.Weight = 0.14631239699518098R
        '
        'XrTableRow19
        '
        Me.XrTableRow19.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell65, Me.XrTableCell67})
        Me.XrTableRow19.Dpi = 254.0!
        Me.XrTableRow19.Name = "XrTableRow19"
        Me.XrTableRow19.Weight = 0.715466275588484R
        '
        'XrTableCell65
        '
        Me.XrTableCell65.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrTableCell65.CanGrow = False
        Me.XrTableCell65.Dpi = 254.0!
        Me.XrTableCell65.Font = New DevExpress.Drawing.DXFont("Calibri", 9.0!)
        Me.XrTableCell65.Name = "XrTableCell65"
        Me.XrTableCell65.StylePriority.UseBorders = False
        Me.XrTableCell65.StylePriority.UseFont = False
        Me.XrTableCell65.Tag = "164"
        Me.XrTableCell65.Text = "Napomena:"
        Me.XrTableCell65.Weight = 0.06967259809340604R
        '
        'XrTableCell67
        '
        Me.XrTableCell67.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrTableCell67.CanGrow = False
        Me.XrTableCell67.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tDokument.DetaljiRel.Napomena")})
        Me.XrTableCell67.Dpi = 254.0!
        Me.XrTableCell67.Font = New DevExpress.Drawing.DXFont("Calibri", 9.0!)
        Me.XrTableCell67.Name = "XrTableCell67"
        Me.XrTableCell67.StylePriority.UseBorders = False
        Me.XrTableCell67.StylePriority.UseFont = False
        Me.XrTableCell67.Weight = 0.14631239699518098R
        '
        'XrTable2
        '
        Me.XrTable2.Dpi = 254.0!
        Me.XrTable2.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrTable2.Name = "XrTable2"
        Me.XrTable2.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow13, Me.XrTableRow14, Me.XrTableRow15, Me.XrTableRow16, Me.XrTableRow17})
        Me.XrTable2.SizeF = New System.Drawing.SizeF(680.0!, 200.0!)
        '
        'XrTableRow13
        '
        Me.XrTableRow13.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell13, Me.XrTableCell16, Me.XrTableCell1})
        Me.XrTableRow13.Dpi = 254.0!
        Me.XrTableRow13.Name = "XrTableRow13"
        Me.XrTableRow13.Weight = 0.20502574818870498R
        '
        'XrTableCell13
        '
        Me.XrTableCell13.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrTableCell13.CanGrow = False
        Me.XrTableCell13.Dpi = 254.0!
        Me.XrTableCell13.Font = New DevExpress.Drawing.DXFont("Calibri", 9.0!)
        Me.XrTableCell13.Name = "XrTableCell13"
        Me.XrTableCell13.StylePriority.UseBorders = False
        Me.XrTableCell13.StylePriority.UseFont = False
        Me.XrTableCell13.Tag = "157"
        Me.XrTableCell13.Text = "Vrsta merenja:"
        Me.XrTableCell13.Weight = 0.07867624881539348R
        '
        'XrTableCell16
        '
        Me.XrTableCell16.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrTableCell16.CanGrow = False
        Me.XrTableCell16.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tDokument.DetaljiRel.VrstaMerenjaOpis")})
        Me.XrTableCell16.Dpi = 254.0!
        Me.XrTableCell16.Font = New DevExpress.Drawing.DXFont("Calibri", 9.0!)
        Me.XrTableCell16.Name = "XrTableCell16"
        Me.XrTableCell16.StylePriority.UseBorders = False
        Me.XrTableCell16.StylePriority.UseFont = False
        Me.XrTableCell16.Weight = 0.1376833754063575R
        '
        'XrTableCell1
        '
        Me.XrTableCell1.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrTableCell1.Dpi = 254.0!
        Me.XrTableCell1.Name = "XrTableCell1"
        Me.XrTableCell1.StylePriority.UseBorders = False
        Me.XrTableCell1.Weight = 0.006556375844574799R
        '
        'XrTableRow14
        '
        Me.XrTableRow14.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell22, Me.XrTableCell23, Me.XrTableCell8})
        Me.XrTableRow14.Dpi = 254.0!
        Me.XrTableRow14.Name = "XrTableRow14"
        Me.XrTableRow14.Weight = 0.23431531617970447R
        '
        'XrTableCell22
        '
        Me.XrTableCell22.CanGrow = False
        Me.XrTableCell22.Dpi = 254.0!
        Me.XrTableCell22.Font = New DevExpress.Drawing.DXFont("Calibri", 9.0!)
        Me.XrTableCell22.Name = "XrTableCell22"
        Me.XrTableCell22.StylePriority.UseFont = False
        Me.XrTableCell22.Tag = "158"
        Me.XrTableCell22.Text = "Tip merenja:"
        Me.XrTableCell22.Weight = 0.07867624881539348R
        '
        'XrTableCell23
        '
        Me.XrTableCell23.CanGrow = False
        Me.XrTableCell23.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tDokument.DetaljiRel.TipMerenjaOpis")})
        Me.XrTableCell23.Dpi = 254.0!
        Me.XrTableCell23.Font = New DevExpress.Drawing.DXFont("Calibri", 9.0!)
        Me.XrTableCell23.Name = "XrTableCell23"
        Me.XrTableCell23.StylePriority.UseFont = False
        Me.XrTableCell23.Weight = 0.1376833754063575R
        '
        'XrTableCell8
        '
        Me.XrTableCell8.Dpi = 254.0!
        Me.XrTableCell8.Name = "XrTableCell8"
        Me.XrTableCell8.Weight = 0.006556375844574799R
        '
        'XrTableRow15
        '
        Me.XrTableRow15.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell26, Me.XrTableCell27, Me.XrTableCell9})
        Me.XrTableRow15.Dpi = 254.0!
        Me.XrTableRow15.Name = "XrTableRow15"
        Me.XrTableRow15.Weight = 0.23431528601553098R
        '
        'XrTableCell26
        '
        Me.XrTableCell26.CanGrow = False
        Me.XrTableCell26.Dpi = 254.0!
        Me.XrTableCell26.Font = New DevExpress.Drawing.DXFont("Calibri", 9.0!)
        Me.XrTableCell26.Name = "XrTableCell26"
        Me.XrTableCell26.StylePriority.UseFont = False
        Me.XrTableCell26.Tag = "159"
        Me.XrTableCell26.Text = "Vagar:"
        Me.XrTableCell26.Weight = 0.07867624881539348R
        '
        'XrTableCell27
        '
        Me.XrTableCell27.CanGrow = False
        Me.XrTableCell27.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tDokument.DetaljiRel.OperaterImeIPrezime")})
        Me.XrTableCell27.Dpi = 254.0!
        Me.XrTableCell27.Font = New DevExpress.Drawing.DXFont("Calibri", 9.0!)
        Me.XrTableCell27.Name = "XrTableCell27"
        Me.XrTableCell27.StylePriority.UseFont = False
        Me.XrTableCell27.Weight = 0.1376833754063575R
        '
        'XrTableCell9
        '
        Me.XrTableCell9.Dpi = 254.0!
        Me.XrTableCell9.Name = "XrTableCell9"
        Me.XrTableCell9.Weight = 0.006556375844574799R
        '
        'XrTableRow16
        '
        Me.XrTableRow16.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell30, Me.XrTableCell31, Me.XrTableCell11})
        Me.XrTableRow16.Dpi = 254.0!
        Me.XrTableRow16.Name = "XrTableRow16"
        Me.XrTableRow16.Weight = 0.2343153411132632R
        '
        'XrTableCell30
        '
        Me.XrTableCell30.CanGrow = False
        Me.XrTableCell30.Dpi = 254.0!
        Me.XrTableCell30.Font = New DevExpress.Drawing.DXFont("Calibri", 9.0!)
        Me.XrTableCell30.Name = "XrTableCell30"
        Me.XrTableCell30.StylePriority.UseFont = False
        Me.XrTableCell30.Tag = "172"
        Me.XrTableCell30.Text = "Vaga:"
        Me.XrTableCell30.Weight = 0.07867624881539348R
        '
        'XrTableCell31
        '
        Me.XrTableCell31.CanGrow = False
        Me.XrTableCell31.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tDokument.DetaljiRel.VagaNaziv")})
        Me.XrTableCell31.Dpi = 254.0!
        Me.XrTableCell31.Font = New DevExpress.Drawing.DXFont("Calibri", 9.0!)
        Me.XrTableCell31.Name = "XrTableCell31"
        Me.XrTableCell31.StylePriority.UseFont = False
        Me.XrTableCell31.Weight = 0.1376833754063575R
        '
        'XrTableCell11
        '
        Me.XrTableCell11.Dpi = 254.0!
        Me.XrTableCell11.Name = "XrTableCell11"
        Me.XrTableCell11.Weight = 0.006556375844574799R
        '
        'XrTableRow17
        '
        Me.XrTableRow17.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell34, Me.XrTableCell35, Me.XrTableCell12})
        Me.XrTableRow17.Dpi = 254.0!
        Me.XrTableRow17.Name = "XrTableRow17"
        Me.XrTableRow17.Weight = 0.2343150705726929R
        '
        'XrTableCell34
        '
        Me.XrTableCell34.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrTableCell34.CanGrow = False
        Me.XrTableCell34.Dpi = 254.0!
        Me.XrTableCell34.Font = New DevExpress.Drawing.DXFont("Calibri", 9.0!)
        Me.XrTableCell34.Name = "XrTableCell34"
        Me.XrTableCell34.StylePriority.UseBorders = False
        Me.XrTableCell34.StylePriority.UseFont = False
        Me.XrTableCell34.Tag = "160"
        Me.XrTableCell34.Text = "Datum i vreme:"
        Me.XrTableCell34.Weight = 0.07867624881539348R
        '
        'XrTableCell35
        '
        Me.XrTableCell35.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrTableCell35.CanGrow = False
        Me.XrTableCell35.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tDokument.DetaljiRel.DatumIVreme", "{0:d.M.yyyy. HH.mm}")})
        Me.XrTableCell35.Dpi = 254.0!
        Me.XrTableCell35.Font = New DevExpress.Drawing.DXFont("Calibri", 9.0!)
        Me.XrTableCell35.Name = "XrTableCell35"
        Me.XrTableCell35.StylePriority.UseBorders = False
        Me.XrTableCell35.StylePriority.UseFont = False
        Me.XrTableCell35.Weight = 0.1376833754063575R
        '
        'XrTableCell12
        '
        Me.XrTableCell12.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrTableCell12.Dpi = 254.0!
        Me.XrTableCell12.Name = "XrTableCell12"
        Me.XrTableCell12.StylePriority.UseBorders = False
        Me.XrTableCell12.Weight = 0.006556375844574799R
        '
        'ReportFooter
        '
        Me.ReportFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrTable4})
        Me.ReportFooter.Dpi = 254.0!
        Me.ReportFooter.HeightF = 59.99997!
        Me.ReportFooter.Name = "ReportFooter"
        '
        'XrTable4
        '
        Me.XrTable4.Dpi = 254.0!
        Me.XrTable4.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrTable4.Name = "XrTable4"
        Me.XrTable4.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow24})
        Me.XrTable4.SizeF = New System.Drawing.SizeF(1600.0!, 59.99997!)
        '
        'XrTableRow24
        '
        Me.XrTableRow24.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.xCellSumNetoNeto, Me.XrTableCell86, Me.xLblNeto, Me.xCellNeto, Me.XrTableCell78})
        Me.XrTableRow24.Dpi = 254.0!
        Me.XrTableRow24.Name = "XrTableRow24"
        Me.XrTableRow24.Weight = 0.5723721506145321R
        '
        'xCellSumNetoNeto
        '
        Me.xCellSumNetoNeto.Dpi = 254.0!
        Me.xCellSumNetoNeto.Name = "xCellSumNetoNeto"
        Me.xCellSumNetoNeto.Weight = 0.10501834212090264R
        '
        'XrTableCell86
        '
        Me.XrTableCell86.Dpi = 254.0!
        Me.XrTableCell86.Name = "XrTableCell86"
        Me.XrTableCell86.Weight = 0.2126622485793322R
        '
        'xLblNeto
        '
        Me.xLblNeto.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.xLblNeto.Dpi = 254.0!
        Me.xLblNeto.Font = New DevExpress.Drawing.DXFont("Calibri", 12.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.xLblNeto.Name = "xLblNeto"
        Me.xLblNeto.StylePriority.UseBorders = False
        Me.xLblNeto.StylePriority.UseFont = False
        Me.xLblNeto.StylePriority.UseTextAlignment = False
        Me.xLblNeto.Text = "NETO:"
        Me.xLblNeto.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.xLblNeto.Weight = 0.15162022445549572R
        '
        'xCellNeto
        '
        Me.xCellNeto.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.xCellNeto.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tDokument.DetaljiRel.Izmereno")})
        Me.xCellNeto.Dpi = 254.0!
        Me.xCellNeto.Font = New DevExpress.Drawing.DXFont("Calibri", 14.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.xCellNeto.Name = "xCellNeto"
        Me.xCellNeto.StylePriority.UseBorders = False
        Me.xCellNeto.StylePriority.UseFont = False
        Me.xCellNeto.StylePriority.UseTextAlignment = False
        XrSummary1.Func = CType(21, DevExpress.XtraReports.UI.SummaryFunc)
        XrSummary1.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.xCellNeto.Summary = XrSummary1
        Me.xCellNeto.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.xCellNeto.Weight = 0.0811189321566448R
        '
        'XrTableCell78
        '
        Me.XrTableCell78.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrTableCell78.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tDokument.cToneIliKG")})
        Me.XrTableCell78.Dpi = 254.0!
        Me.XrTableCell78.Font = New DevExpress.Drawing.DXFont("Calibri", 14.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.XrTableCell78.Name = "XrTableCell78"
        Me.XrTableCell78.StylePriority.UseBorders = False
        Me.XrTableCell78.StylePriority.UseFont = False
        Me.XrTableCell78.StylePriority.UseTextAlignment = False
        Me.XrTableCell78.Text = "kg"
        Me.XrTableCell78.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrTableCell78.Weight = 0.027181199522251183R
        '
        'ReportHeader1
        '
        Me.ReportHeader1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrTable5})
        Me.ReportHeader1.Dpi = 254.0!
        Me.ReportHeader1.HeightF = 50.00002!
        Me.ReportHeader1.Name = "ReportHeader1"
        '
        'XrTable5
        '
        Me.XrTable5.BackColor = System.Drawing.Color.Gray
        Me.XrTable5.Dpi = 254.0!
        Me.XrTable5.Font = New DevExpress.Drawing.DXFont("Calibri", 12.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.XrTable5.ForeColor = System.Drawing.Color.White
        Me.XrTable5.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrTable5.Name = "XrTable5"
        Me.XrTable5.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow20})
        Me.XrTable5.SizeF = New System.Drawing.SizeF(1600.0!, 50.00002!)
        Me.XrTable5.StylePriority.UseBackColor = False
        Me.XrTable5.StylePriority.UseFont = False
        Me.XrTable5.StylePriority.UseForeColor = False
        Me.XrTable5.StylePriority.UseTextAlignment = False
        Me.XrTable5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'XrTableRow20
        '
        Me.XrTableRow20.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell71, Me.XrTableCell72, Me.XrTableCell6})
        Me.XrTableRow20.Dpi = 254.0!
        Me.XrTableRow20.Name = "XrTableRow20"
        Me.XrTableRow20.Weight = 0.3577327950395982R
        '
        'XrTableCell71
        '
        Me.XrTableCell71.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrTableCell71.Dpi = 254.0!
        Me.XrTableCell71.Name = "XrTableCell71"
        Me.XrTableCell71.StylePriority.UseBorders = False
        Me.XrTableCell71.Tag = "154"
        Me.XrTableCell71.Text = "PODACI O MERENJU"
        Me.XrTableCell71.Weight = 0.17598774383657542R
        '
        'XrTableCell72
        '
        Me.XrTableCell72.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrTableCell72.Dpi = 254.0!
        Me.XrTableCell72.Name = "XrTableCell72"
        Me.XrTableCell72.StylePriority.UseBorders = False
        Me.XrTableCell72.Tag = "155"
        Me.XrTableCell72.Text = "PODACI O VOZILU/VOZAČU"
        Me.XrTableCell72.Weight = 0.17065479730854397R
        '
        'XrTableCell6
        '
        Me.XrTableCell6.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrTableCell6.Dpi = 254.0!
        Me.XrTableCell6.Name = "XrTableCell6"
        Me.XrTableCell6.StylePriority.UseBorders = False
        Me.XrTableCell6.Tag = "156"
        Me.XrTableCell6.Text = "IZMERENO"
        Me.XrTableCell6.Weight = 0.07999440467786958R
        '
        'ReportHeader
        '
        Me.ReportHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrTable9, Me.xTblMaticniPodaci, Me.xPicLogo})
        Me.ReportHeader.Dpi = 254.0!
        Me.ReportHeader.HeightF = 180.0!
        Me.ReportHeader.Name = "ReportHeader"
        '
        'XrTable9
        '
        Me.XrTable9.Dpi = 254.0!
        Me.XrTable9.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrTable9.Name = "XrTable9"
        Me.XrTable9.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow21, Me.XrTableRow31})
        Me.XrTable9.SizeF = New System.Drawing.SizeF(760.0!, 120.0!)
        '
        'XrTableRow21
        '
        Me.XrTableRow21.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell2, Me.XrTableCell7})
        Me.XrTableRow21.Dpi = 254.0!
        Me.XrTableRow21.Name = "XrTableRow21"
        Me.XrTableRow21.StylePriority.UseTextAlignment = False
        Me.XrTableRow21.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.XrTableRow21.Weight = 0.23848876799480187R
        '
        'XrTableCell2
        '
        Me.XrTableCell2.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrTableCell2.CanGrow = False
        Me.XrTableCell2.Dpi = 254.0!
        Me.XrTableCell2.Font = New DevExpress.Drawing.DXFont("Calibri", 14.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.XrTableCell2.Name = "XrTableCell2"
        Me.XrTableCell2.StylePriority.UseBorders = False
        Me.XrTableCell2.StylePriority.UseFont = False
        Me.XrTableCell2.StylePriority.UseTextAlignment = False
        Me.XrTableCell2.Tag = "171"
        Me.XrTableCell2.Text = "Protokol o merenju br:"
        Me.XrTableCell2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.XrTableCell2.Weight = 1.2231547146239858R
        '
        'XrTableCell7
        '
        Me.XrTableCell7.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrTableCell7.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tDokument.cBrojProtokola")})
        Me.XrTableCell7.Dpi = 254.0!
        Me.XrTableCell7.Font = New DevExpress.Drawing.DXFont("Calibri", 14.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.XrTableCell7.Name = "XrTableCell7"
        Me.XrTableCell7.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 0, 0, 0, 254.0!)
        Me.XrTableCell7.StylePriority.UseBorders = False
        Me.XrTableCell7.StylePriority.UseFont = False
        Me.XrTableCell7.StylePriority.UsePadding = False
        Me.XrTableCell7.StylePriority.UseTextAlignment = False
        Me.XrTableCell7.Text = "XrTableCell4"
        Me.XrTableCell7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.XrTableCell7.Weight = 0.6581736343064268R
        '
        'XrTableRow31
        '
        Me.XrTableRow31.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.xCellRucnoMerenje})
        Me.XrTableRow31.Dpi = 254.0!
        Me.XrTableRow31.Name = "XrTableRow31"
        Me.XrTableRow31.Weight = 0.2384887870069877R
        '
        'xCellRucnoMerenje
        '
        Me.xCellRucnoMerenje.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.xCellRucnoMerenje.Dpi = 254.0!
        Me.xCellRucnoMerenje.Font = New DevExpress.Drawing.DXFont("Calibri", 11.0!)
        Me.xCellRucnoMerenje.Name = "xCellRucnoMerenje"
        Me.xCellRucnoMerenje.StylePriority.UseBorders = False
        Me.xCellRucnoMerenje.StylePriority.UseFont = False
        Me.xCellRucnoMerenje.StylePriority.UseTextAlignment = False
        Me.xCellRucnoMerenje.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.xCellRucnoMerenje.Weight = 2.351660436163016R
        '
        'xTblMaticniPodaci
        '
        Me.xTblMaticniPodaci.Dpi = 254.0!
        Me.xTblMaticniPodaci.Font = New DevExpress.Drawing.DXFont("Calibri", 14.0!)
        Me.xTblMaticniPodaci.LocationFloat = New DevExpress.Utils.PointFloat(759.9999!, 0.0!)
        Me.xTblMaticniPodaci.Name = "xTblMaticniPodaci"
        Me.xTblMaticniPodaci.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow3, Me.XrTableRow28, Me.XrTableRow29})
        Me.xTblMaticniPodaci.SizeF = New System.Drawing.SizeF(580.0002!, 180.0!)
        Me.xTblMaticniPodaci.StylePriority.UseFont = False
        '
        'XrTableRow3
        '
        Me.XrTableRow3.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell60})
        Me.XrTableRow3.Dpi = 254.0!
        Me.XrTableRow3.Name = "XrTableRow3"
        Me.XrTableRow3.Weight = 0.09173790588065105R
        '
        'XrTableCell60
        '
        Me.XrTableCell60.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrTableCell60.CanGrow = False
        Me.XrTableCell60.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.Naziv, "Text", "")})
        Me.XrTableCell60.Dpi = 254.0!
        Me.XrTableCell60.Font = New DevExpress.Drawing.DXFont("Calibri", 14.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.XrTableCell60.Name = "XrTableCell60"
        Me.XrTableCell60.StylePriority.UseBorders = False
        Me.XrTableCell60.StylePriority.UseFont = False
        Me.XrTableCell60.Text = "XrTableCell21"
        Me.XrTableCell60.Weight = 0.14440022740193292R
        '
        'Naziv
        '
        Me.Naziv.Description = "Naziv"
        Me.Naziv.Name = "Naziv"
        Me.Naziv.Visible = False
        '
        'XrTableRow28
        '
        Me.XrTableRow28.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell68})
        Me.XrTableRow28.Dpi = 254.0!
        Me.XrTableRow28.Name = "XrTableRow28"
        Me.XrTableRow28.Weight = 0.09173790650327665R
        '
        'XrTableCell68
        '
        Me.XrTableCell68.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrTableCell68.CanGrow = False
        Me.XrTableCell68.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.Adresa, "Text", "")})
        Me.XrTableCell68.Dpi = 254.0!
        Me.XrTableCell68.Font = New DevExpress.Drawing.DXFont("Calibri", 11.0!)
        Me.XrTableCell68.Name = "XrTableCell68"
        Me.XrTableCell68.StylePriority.UseBorders = False
        Me.XrTableCell68.StylePriority.UseFont = False
        Me.XrTableCell68.Text = "XrTableCell68"
        Me.XrTableCell68.Weight = 0.14440022740193292R
        '
        'Adresa
        '
        Me.Adresa.Name = "Adresa"
        Me.Adresa.Visible = False
        '
        'XrTableRow29
        '
        Me.XrTableRow29.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell73})
        Me.XrTableRow29.Dpi = 254.0!
        Me.XrTableRow29.Name = "XrTableRow29"
        Me.XrTableRow29.Weight = 0.09173784067892322R
        '
        'XrTableCell73
        '
        Me.XrTableCell73.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrTableCell73.CanGrow = False
        Me.XrTableCell73.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.Grad, "Text", "")})
        Me.XrTableCell73.Dpi = 254.0!
        Me.XrTableCell73.Font = New DevExpress.Drawing.DXFont("Calibri", 11.0!)
        Me.XrTableCell73.Name = "XrTableCell73"
        Me.XrTableCell73.StylePriority.UseBorders = False
        Me.XrTableCell73.StylePriority.UseFont = False
        Me.XrTableCell73.Text = "XrTableCell73"
        Me.XrTableCell73.Weight = 0.14440022740193292R
        '
        'Grad
        '
        Me.Grad.Name = "Grad"
        Me.Grad.Visible = False
        '
        'xPicLogo
        '
        Me.xPicLogo.Dpi = 254.0!
        Me.xPicLogo.ImageAlignment = DevExpress.XtraPrinting.ImageAlignment.TopRight
        Me.xPicLogo.LocationFloat = New DevExpress.Utils.PointFloat(1340.0!, 0.0!)
        Me.xPicLogo.Name = "xPicLogo"
        Me.xPicLogo.SizeF = New System.Drawing.SizeF(259.9999!, 180.0!)
        Me.xPicLogo.Sizing = DevExpress.XtraPrinting.ImageSizeMode.ZoomImage
        '
        'Telefon
        '
        Me.Telefon.Description = "Telefon"
        Me.Telefon.Name = "Telefon"
        Me.Telefon.Visible = False
        '
        'cBrojProtokola
        '
        Me.cBrojProtokola.DataMember = "tDokument"
        Me.cBrojProtokola.Expression = "[ID]+'/'+[Godina]"
        Me.cBrojProtokola.Name = "cBrojProtokola"
        '
        'cKomitentAdresa
        '
        Me.cKomitentAdresa.DataMember = "tDokument"
        Me.cKomitentAdresa.Expression = "[KomitentGrad] + ', ' +[KomitentAdresa]"
        Me.cKomitentAdresa.Name = "cKomitentAdresa"
        '
        'cPrevoznikAdresa
        '
        Me.cPrevoznikAdresa.DataMember = "tDokument"
        Me.cPrevoznikAdresa.Expression = "[PrevoznikGrad]+', '+[PrevoznikAdresa]"
        Me.cPrevoznikAdresa.Name = "cPrevoznikAdresa"
        '
        'ReportFooter1
        '
        Me.ReportFooter1.Dpi = 254.0!
        Me.ReportFooter1.HeightF = 0.0!
        Me.ReportFooter1.Name = "ReportFooter1"
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrTable8})
        Me.PageFooter.Dpi = 254.0!
        Me.PageFooter.HeightF = 100.0001!
        Me.PageFooter.Name = "PageFooter"
        '
        'XrTable8
        '
        Me.XrTable8.Dpi = 254.0!
        Me.XrTable8.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrTable8.Name = "XrTable8"
        Me.XrTable8.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow22, Me.XrTableRow23, Me.XrTableRow9})
        Me.XrTable8.SizeF = New System.Drawing.SizeF(1600.0!, 100.0001!)
        '
        'XrTableRow22
        '
        Me.XrTableRow22.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell28, Me.XrTableCell3})
        Me.XrTableRow22.Dpi = 254.0!
        Me.XrTableRow22.Name = "XrTableRow22"
        Me.XrTableRow22.Weight = 0.4769783235669074R
        '
        'XrTableCell28
        '
        Me.XrTableCell28.Dpi = 254.0!
        Me.XrTableCell28.Name = "XrTableCell28"
        Me.XrTableCell28.Weight = 0.5250917006689747R
        '
        'XrTableCell3
        '
        Me.XrTableCell3.Dpi = 254.0!
        Me.XrTableCell3.Name = "XrTableCell3"
        Me.XrTableCell3.Weight = 0.8401468699639685R
        '
        'XrTableRow23
        '
        Me.XrTableRow23.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell32, Me.XrTableCell4})
        Me.XrTableRow23.Dpi = 254.0!
        Me.XrTableRow23.Name = "XrTableRow23"
        Me.XrTableRow23.Weight = 0.9539545455481866R
        '
        'XrTableCell32
        '
        Me.XrTableCell32.Borders = DevExpress.XtraPrinting.BorderSide.Top
        Me.XrTableCell32.Dpi = 254.0!
        Me.XrTableCell32.Name = "XrTableCell32"
        Me.XrTableCell32.StylePriority.UseBorders = False
        Me.XrTableCell32.StylePriority.UseTextAlignment = False
        Me.XrTableCell32.Tag = "173"
        Me.XrTableCell32.Text = "Overa"
        Me.XrTableCell32.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.XrTableCell32.Weight = 0.5250917006689747R
        '
        'XrTableCell4
        '
        Me.XrTableCell4.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrTableCell4.Dpi = 254.0!
        Me.XrTableCell4.Name = "XrTableCell4"
        Me.XrTableCell4.StylePriority.UseBorders = False
        Me.XrTableCell4.StylePriority.UseTextAlignment = False
        Me.XrTableCell4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.XrTableCell4.Weight = 0.8401468699639685R
        '
        'XrTableRow9
        '
        Me.XrTableRow9.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell19})
        Me.XrTableRow9.Dpi = 254.0!
        Me.XrTableRow9.Name = "XrTableRow9"
        Me.XrTableRow9.Weight = 0.9539545455481866R
        '
        'XrTableCell19
        '
        Me.XrTableCell19.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrTableCell19.Dpi = 254.0!
        Me.XrTableCell19.Name = "XrTableCell19"
        Me.XrTableCell19.StylePriority.UseBorders = False
        Me.XrTableCell19.StylePriority.UseTextAlignment = False
        Me.XrTableCell19.Tag = "225"
        Me.XrTableCell19.Text = "Fabrika vaga ""TEZINA"" : www.tezina.example : info@tezina.example"
        Me.XrTableCell19.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.XrTableCell19.Weight = 1.3652385706329433R
        '
        'Tone
        '
        Me.Tone.Description = "Tone"
        Me.Tone.Name = "Tone"
        Me.Tone.Type = GetType(Boolean)
        Me.Tone.ValueInfo = "False"
        Me.Tone.Visible = False
        '
        'cIzmereno
        '
        Me.cIzmereno.DataMember = "tDokument.DetaljiRel"
        Me.cIzmereno.Expression = "IIF([Parameters.Tone]=0,[Izmereno],[Izmereno]/1000)"
        Me.cIzmereno.Name = "cIzmereno"
        '
        'cToneIliKG
        '
        Me.cToneIliKG.DataMember = "tDokument"
        Me.cToneIliKG.Expression = "iif([Parameters.Tone]=0,'kg', 't')"
        Me.cToneIliKG.Name = "cToneIliKG"
        '
        'cAmbalaza
        '
        Me.cAmbalaza.DataMember = "tDokument.DetaljiRel"
        Me.cAmbalaza.Expression = "IIF([Parameters.Tone]=0,[Ambalaza],[Ambalaza]/1000)"
        Me.cAmbalaza.Name = "cAmbalaza"
        '
        'cUpisanaTara
        '
        Me.cUpisanaTara.DataMember = "tDokument"
        Me.cUpisanaTara.Expression = "IIF([Parameters.Tone]=0,[PoznataTara],[PoznataTara]/1000)"
        Me.cUpisanaTara.Name = "cUpisanaTara"
        '
        'xRepMerenje_170x127_
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.TopMargin, Me.BottomMargin, Me.DetailReport, Me.ReportHeader, Me.ReportFooter1, Me.PageFooter})
        Me.CalculatedFields.AddRange(New DevExpress.XtraReports.UI.CalculatedField() {Me.cBrojProtokola, Me.cKomitentAdresa, Me.cPrevoznikAdresa, Me.cIzmereno, Me.cToneIliKG, Me.cAmbalaza, Me.cUpisanaTara})
        Me.DataSourceSchema = Nothing
        Me.DisplayName = "Protokol o merenju"
        Me.Dpi = 254.0!
        Me.Font = New DevExpress.Drawing.DXFont("Calibri", 9.75!)
        Me.Margins = New DevExpress.Drawing.DXMargins(50.0!, 50.0!, 50.0!, 50.0!)
        Me.PageHeight = 1270
        Me.PageWidth = 1700
        Me.PaperKind = DevExpress.Drawing.Printing.DXPaperKind.Custom
        Me.Parameters.AddRange(New DevExpress.XtraReports.Parameters.Parameter() {Me.Naziv, Me.Grad, Me.Adresa, Me.Telefon, Me.Tone})
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.SnapGridSize = 20.0!
        Me.SnappingMode = DevExpress.XtraReports.UI.SnappingMode.SnapToGrid
        Me.Version = "17.2"
        CType(Me.XrTable1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTable3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTable7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTable6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTable2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTable4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTable5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTable9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xTblMaticniPodaci, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTable8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
