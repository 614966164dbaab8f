<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xRepMerenje_95x150_
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Designer
    'It can be modified using the Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim XrSummary1 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xRepMerenje_95x150_))
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.XrTable1 = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow5 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell41 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableRow6 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.xLblKomitent1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.xCellKomitent1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableRow7 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.xLblKomitent2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.xCellKomitent2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableRow1 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.xLblPrevoznik1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.xCellPrevoznik1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableRow4 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.xLblPrevoznik2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.xCellPrevoznik2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableRow10 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.xLblRoba = New DevExpress.XtraReports.UI.XRTableCell()
        Me.xCellRoba = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableRow11 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.xLblParam1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.xCellParam1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableRow26 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.xLblParam2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.xCellParam2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableRow27 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.xLblParam3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.xCellParam3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableRow30 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.xLblParam4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.xCellParam4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.DetailReport = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.Detail1 = New DevExpress.XtraReports.UI.DetailBand()
        Me.XrTable5 = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow20 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell71 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell6 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable3 = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow33 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.xLblAmbalaza1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.xLblAmbalaza = New DevExpress.XtraReports.UI.XRTableCell()
        Me.xCellAmbalaza = New DevExpress.XtraReports.UI.XRTableCell()
        Me.xLblAmbalazaKG = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableRow34 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.xLblUpisanaTara1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.xLblUpisanaTara = New DevExpress.XtraReports.UI.XRTableCell()
        Me.xCellUpisanaTara = New DevExpress.XtraReports.UI.XRTableCell()
        Me.xLblUpisanaTaraKG = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableRow36 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell45 = New DevExpress.XtraReports.UI.XRTableCell()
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
        Me.XrTableRow15 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell26 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell27 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableRow17 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell34 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell35 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.XrTable4 = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow24 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.xLblNeto = New DevExpress.XtraReports.UI.XRTableCell()
        Me.xCellNeto = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell78 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ReportHeader = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.xTblNaslov = New DevExpress.XtraReports.UI.XRTable()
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
        Me.XrTable8 = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow22 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableRow9 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell19 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Tone = New DevExpress.XtraReports.Parameters.Parameter()
        Me.cIzmereno = New DevExpress.XtraReports.UI.CalculatedField()
        Me.cToneIliKG = New DevExpress.XtraReports.UI.CalculatedField()
        Me.cAmbalaza = New DevExpress.XtraReports.UI.CalculatedField()
        Me.cUpisanaTara = New DevExpress.XtraReports.UI.CalculatedField()
        Me.cNazivMerenja = New DevExpress.XtraReports.UI.CalculatedField()
        Me.cVagarVaga = New DevExpress.XtraReports.UI.CalculatedField()
        CType(Me.XrTable1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTable5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTable3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTable6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTable2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTable4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xTblNaslov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xTblMaticniPodaci, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTable8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrTable1})
        Me.Detail.Dpi = 254.0!
        Me.Detail.HeightF = 205.0001!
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
        Me.XrTable1.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow5, Me.XrTableRow6, Me.XrTableRow7, Me.XrTableRow1, Me.XrTableRow4, Me.XrTableRow10, Me.XrTableRow11, Me.XrTableRow26, Me.XrTableRow27, Me.XrTableRow30})
        Me.XrTable1.SizeF = New System.Drawing.SizeF(820.0!, 205.0001!)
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
        Me.XrTableCell41.Borders = CType(0, DevExpress.XtraPrinting.BorderSide)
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
        Me.XrTableRow6.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.xLblKomitent1, Me.xCellKomitent1})
        Me.XrTableRow6.Dpi = 254.0!
        Me.XrTableRow6.Font = New DevExpress.Drawing.DXFont("Calibri", 9.75!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.XrTableRow6.Name = "XrTableRow6"
        Me.XrTableRow6.StylePriority.UseBackColor = False
        Me.XrTableRow6.StylePriority.UseFont = False
        Me.XrTableRow6.Weight = 0.1992751039553632R
        '
        'xLblKomitent1
        '
        Me.xLblKomitent1.Borders = CType(0, DevExpress.XtraPrinting.BorderSide)
        Me.xLblKomitent1.CanGrow = False
        Me.xLblKomitent1.Dpi = 254.0!
        Me.xLblKomitent1.Font = New DevExpress.Drawing.DXFont("Calibri", 9.0!, DevExpress.Drawing.DXFontStyle.Italic)
        Me.xLblKomitent1.Name = "xLblKomitent1"
        Me.xLblKomitent1.StylePriority.UseBorders = False
        Me.xLblKomitent1.StylePriority.UseFont = False
        Me.xLblKomitent1.Tag = "150"
        Me.xLblKomitent1.Text = "Komitent:"
        Me.xLblKomitent1.Weight = 0.264146726168929R
        '
        'xCellKomitent1
        '
        Me.xCellKomitent1.Borders = CType(0, DevExpress.XtraPrinting.BorderSide)
        Me.xCellKomitent1.CanGrow = False
        Me.xCellKomitent1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tDokument.KomitentNaziv")})
        Me.xCellKomitent1.Dpi = 254.0!
        Me.xCellKomitent1.Font = New DevExpress.Drawing.DXFont("Calibri", 9.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.xCellKomitent1.Name = "xCellKomitent1"
        Me.xCellKomitent1.StylePriority.UseBorders = False
        Me.xCellKomitent1.StylePriority.UseFont = False
        Me.xCellKomitent1.Weight = 0.7204002906805482R
        '
        'XrTableRow7
        '
        Me.XrTableRow7.BackColor = System.Drawing.Color.Transparent
        Me.XrTableRow7.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.xLblKomitent2, Me.xCellKomitent2})
        Me.XrTableRow7.Dpi = 254.0!
        Me.XrTableRow7.Name = "XrTableRow7"
        Me.XrTableRow7.StylePriority.UseBackColor = False
        Me.XrTableRow7.Weight = 0.2380309803762823R
        '
        'xLblKomitent2
        '
        Me.xLblKomitent2.CanGrow = False
        Me.xLblKomitent2.Dpi = 254.0!
        Me.xLblKomitent2.Font = New DevExpress.Drawing.DXFont("Calibri", 9.0!, DevExpress.Drawing.DXFontStyle.Italic)
        Me.xLblKomitent2.Name = "xLblKomitent2"
        Me.xLblKomitent2.StylePriority.UseFont = False
        Me.xLblKomitent2.Tag = "152"
        Me.xLblKomitent2.Text = "Adresa:"
        Me.xLblKomitent2.Weight = 0.264146726168929R
        '
        'xCellKomitent2
        '
        Me.xCellKomitent2.CanGrow = False
        Me.xCellKomitent2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tDokument.cKomitentAdresa")})
        Me.xCellKomitent2.Dpi = 254.0!
        Me.xCellKomitent2.Font = New DevExpress.Drawing.DXFont("Calibri", 9.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.xCellKomitent2.Name = "xCellKomitent2"
        Me.xCellKomitent2.StylePriority.UseFont = False
        Me.xCellKomitent2.Weight = 0.7204002906805482R
        '
        'XrTableRow1
        '
        Me.XrTableRow1.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.xLblPrevoznik1, Me.xCellPrevoznik1})
        Me.XrTableRow1.Dpi = 254.0!
        Me.XrTableRow1.Name = "XrTableRow1"
        Me.XrTableRow1.Weight = 0.23803005405855604R
        '
        'xLblPrevoznik1
        '
        Me.xLblPrevoznik1.CanGrow = False
        Me.xLblPrevoznik1.Dpi = 254.0!
        Me.xLblPrevoznik1.Font = New DevExpress.Drawing.DXFont("Calibri", 9.0!, DevExpress.Drawing.DXFontStyle.Italic)
        Me.xLblPrevoznik1.Name = "xLblPrevoznik1"
        Me.xLblPrevoznik1.StylePriority.UseFont = False
        Me.xLblPrevoznik1.Tag = "151"
        Me.xLblPrevoznik1.Text = "Prevoznik:"
        Me.xLblPrevoznik1.Weight = 0.264146726168929R
        '
        'xCellPrevoznik1
        '
        Me.xCellPrevoznik1.CanGrow = False
        Me.xCellPrevoznik1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tDokument.PrevoznikNaziv")})
        Me.xCellPrevoznik1.Dpi = 254.0!
        Me.xCellPrevoznik1.Font = New DevExpress.Drawing.DXFont("Calibri", 9.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.xCellPrevoznik1.Name = "xCellPrevoznik1"
        Me.xCellPrevoznik1.StylePriority.UseFont = False
        Me.xCellPrevoznik1.Weight = 0.7204002906805482R
        '
        'XrTableRow4
        '
        Me.XrTableRow4.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.xLblPrevoznik2, Me.xCellPrevoznik2})
        Me.XrTableRow4.Dpi = 254.0!
        Me.XrTableRow4.Name = "XrTableRow4"
        Me.XrTableRow4.Weight = 0.23802996325726522R
        '
        'xLblPrevoznik2
        '
        Me.xLblPrevoznik2.CanGrow = False
        Me.xLblPrevoznik2.Dpi = 254.0!
        Me.xLblPrevoznik2.Font = New DevExpress.Drawing.DXFont("Calibri", 9.0!, DevExpress.Drawing.DXFontStyle.Italic)
        Me.xLblPrevoznik2.Name = "xLblPrevoznik2"
        Me.xLblPrevoznik2.StylePriority.UseFont = False
        Me.xLblPrevoznik2.Tag = "152"
        Me.xLblPrevoznik2.Text = "Adresa:"
        Me.xLblPrevoznik2.Weight = 0.264146726168929R
        '
        'xCellPrevoznik2
        '
        Me.xCellPrevoznik2.CanGrow = False
        Me.xCellPrevoznik2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tDokument.cPrevoznikAdresa")})
        Me.xCellPrevoznik2.Dpi = 254.0!
        Me.xCellPrevoznik2.Font = New DevExpress.Drawing.DXFont("Calibri", 9.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.xCellPrevoznik2.Name = "xCellPrevoznik2"
        Me.xCellPrevoznik2.StylePriority.UseFont = False
        Me.xCellPrevoznik2.Weight = 0.7204002906805482R
        '
        'XrTableRow10
        '
        Me.XrTableRow10.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.xLblRoba, Me.xCellRoba})
        Me.XrTableRow10.Dpi = 254.0!
        Me.XrTableRow10.Name = "XrTableRow10"
        Me.XrTableRow10.Weight = 0.02975376049522116R
        '
        'xLblRoba
        '
        Me.xLblRoba.CanShrink = True
        Me.xLblRoba.Dpi = 254.0!
        Me.xLblRoba.Font = New DevExpress.Drawing.DXFont("Calibri", 9.0!, DevExpress.Drawing.DXFontStyle.Italic)
        Me.xLblRoba.Name = "xLblRoba"
        Me.xLblRoba.StylePriority.UseFont = False
        Me.xLblRoba.Tag = "60"
        Me.xLblRoba.Text = "Roba:"
        Me.xLblRoba.Weight = 0.264146726168929R
        '
        'xCellRoba
        '
        Me.xCellRoba.CanShrink = True
        Me.xCellRoba.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tDokument.RobaNaziv")})
        Me.xCellRoba.Dpi = 254.0!
        Me.xCellRoba.Font = New DevExpress.Drawing.DXFont("Calibri", 9.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.xCellRoba.Name = "xCellRoba"
        Me.xCellRoba.StylePriority.UseFont = False
        Me.xCellRoba.Weight = 0.7204002906805482R
        '
        'XrTableRow11
        '
        Me.XrTableRow11.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.xLblParam1, Me.xCellParam1})
        Me.XrTableRow11.Dpi = 254.0!
        Me.XrTableRow11.Name = "XrTableRow11"
        Me.XrTableRow11.Weight = 0.02975377311812122R
        '
        'xLblParam1
        '
        Me.xLblParam1.CanShrink = True
        Me.xLblParam1.Dpi = 254.0!
        Me.xLblParam1.Font = New DevExpress.Drawing.DXFont("Calibri", 9.0!, DevExpress.Drawing.DXFontStyle.Italic)
        Me.xLblParam1.Name = "xLblParam1"
        Me.xLblParam1.StylePriority.UseFont = False
        Me.xLblParam1.Text = "Parametar1:"
        Me.xLblParam1.Weight = 0.264146726168929R
        '
        'xCellParam1
        '
        Me.xCellParam1.CanShrink = True
        Me.xCellParam1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tDokument.Parametar1")})
        Me.xCellParam1.Dpi = 254.0!
        Me.xCellParam1.Font = New DevExpress.Drawing.DXFont("Calibri", 9.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.xCellParam1.Name = "xCellParam1"
        Me.xCellParam1.StylePriority.UseFont = False
        Me.xCellParam1.Text = "xCellParam1"
        Me.xCellParam1.Weight = 0.7204002906805482R
        '
        'XrTableRow26
        '
        Me.XrTableRow26.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.xLblParam2, Me.xCellParam2})
        Me.XrTableRow26.Dpi = 254.0!
        Me.XrTableRow26.Name = "XrTableRow26"
        Me.XrTableRow26.Weight = 0.02975376049522116R
        '
        'xLblParam2
        '
        Me.xLblParam2.CanShrink = True
        Me.xLblParam2.Dpi = 254.0!
        Me.xLblParam2.Font = New DevExpress.Drawing.DXFont("Calibri", 9.0!, DevExpress.Drawing.DXFontStyle.Italic)
        Me.xLblParam2.Name = "xLblParam2"
        Me.xLblParam2.StylePriority.UseFont = False
        Me.xLblParam2.Text = "Parametar2:"
        Me.xLblParam2.Weight = 0.264146726168929R
        '
        'xCellParam2
        '
        Me.xCellParam2.CanShrink = True
        Me.xCellParam2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tDokument.Parametar2")})
        Me.xCellParam2.Dpi = 254.0!
        Me.xCellParam2.Font = New DevExpress.Drawing.DXFont("Calibri", 9.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.xCellParam2.Name = "xCellParam2"
        Me.xCellParam2.StylePriority.UseFont = False
        Me.xCellParam2.Text = "xCellParam2"
        Me.xCellParam2.Weight = 0.7204002906805482R
        '
        'XrTableRow27
        '
        Me.XrTableRow27.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.xLblParam3, Me.xCellParam3})
        Me.XrTableRow27.Dpi = 254.0!
        Me.XrTableRow27.Name = "XrTableRow27"
        Me.XrTableRow27.Weight = 0.02975376049522116R
        '
        'xLblParam3
        '
        Me.xLblParam3.CanShrink = True
        Me.xLblParam3.Dpi = 254.0!
        Me.xLblParam3.Font = New DevExpress.Drawing.DXFont("Calibri", 9.0!, DevExpress.Drawing.DXFontStyle.Italic)
        Me.xLblParam3.Name = "xLblParam3"
        Me.xLblParam3.StylePriority.UseFont = False
        Me.xLblParam3.Text = "Parametar3:"
        Me.xLblParam3.Weight = 0.264146726168929R
        '
        'xCellParam3
        '
        Me.xCellParam3.CanShrink = True
        Me.xCellParam3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tDokument.Parametar3")})
        Me.xCellParam3.Dpi = 254.0!
        Me.xCellParam3.Font = New DevExpress.Drawing.DXFont("Calibri", 9.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.xCellParam3.Name = "xCellParam3"
        Me.xCellParam3.StylePriority.UseFont = False
        Me.xCellParam3.Text = "xCellParam3"
        Me.xCellParam3.Weight = 0.7204002906805482R
        '
        'XrTableRow30
        '
        Me.XrTableRow30.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.xLblParam4, Me.xCellParam4})
        Me.XrTableRow30.Dpi = 254.0!
        Me.XrTableRow30.Name = "XrTableRow30"
        Me.XrTableRow30.Weight = 0.029753764856198295R
        '
        'xLblParam4
        '
        Me.xLblParam4.CanShrink = True
        Me.xLblParam4.Dpi = 254.0!
        Me.xLblParam4.Font = New DevExpress.Drawing.DXFont("Calibri", 9.0!, DevExpress.Drawing.DXFontStyle.Italic)
        Me.xLblParam4.Name = "xLblParam4"
        Me.xLblParam4.StylePriority.UseFont = False
        Me.xLblParam4.Text = "Parametar4:"
        Me.xLblParam4.Weight = 0.264146726168929R
        '
        'xCellParam4
        '
        Me.xCellParam4.CanShrink = True
        Me.xCellParam4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tDokument.Parametar4")})
        Me.xCellParam4.Dpi = 254.0!
        Me.xCellParam4.Font = New DevExpress.Drawing.DXFont("Calibri", 9.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.xCellParam4.Name = "xCellParam4"
        Me.xCellParam4.StylePriority.UseFont = False
        Me.xCellParam4.Text = "xCellParam4"
        Me.xCellParam4.Weight = 0.7204002906805482R
        '
        'TopMargin
        '
        Me.TopMargin.Dpi = 254.0!
        Me.TopMargin.HeightF = 60.0!
        Me.TopMargin.Name = "TopMargin"
        Me.TopMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.TopMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'BottomMargin
        '
        Me.BottomMargin.Dpi = 254.0!
        Me.BottomMargin.HeightF = 60.0!
        Me.BottomMargin.Name = "BottomMargin"
        Me.BottomMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.BottomMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'DetailReport
        '
        Me.DetailReport.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail1, Me.ReportFooter})
        Me.DetailReport.DataMember = "tDokument.DetaljiRel"
        Me.DetailReport.Dpi = 254.0!
        Me.DetailReport.Level = 0
        Me.DetailReport.Name = "DetailReport"
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrTable5, Me.XrTable3, Me.XrTable6, Me.XrTable2})
        Me.Detail1.Dpi = 254.0!
        Me.Detail1.HeightF = 315.4196!
        Me.Detail1.Name = "Detail1"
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
        Me.XrTable5.SizeF = New System.Drawing.SizeF(820.0001!, 59.99997!)
        Me.XrTable5.StylePriority.UseBackColor = False
        Me.XrTable5.StylePriority.UseFont = False
        Me.XrTable5.StylePriority.UseForeColor = False
        Me.XrTable5.StylePriority.UseTextAlignment = False
        Me.XrTable5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'XrTableRow20
        '
        Me.XrTableRow20.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell71, Me.XrTableCell6, Me.XrTableCell5})
        Me.XrTableRow20.Dpi = 254.0!
        Me.XrTableRow20.Name = "XrTableRow20"
        Me.XrTableRow20.Weight = 0.28618596856190726R
        '
        'XrTableCell71
        '
        Me.XrTableCell71.BackColor = System.Drawing.Color.Transparent
        Me.XrTableCell71.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell71.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tDokument.DetaljiRel.cNazivMerenja")})
        Me.XrTableCell71.Dpi = 254.0!
        Me.XrTableCell71.Font = New DevExpress.Drawing.DXFont("Calibri", 12.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.XrTableCell71.ForeColor = System.Drawing.Color.Black
        Me.XrTableCell71.Name = "XrTableCell71"
        Me.XrTableCell71.StylePriority.UseBackColor = False
        Me.XrTableCell71.StylePriority.UseBorders = False
        Me.XrTableCell71.StylePriority.UseFont = False
        Me.XrTableCell71.StylePriority.UseForeColor = False
        Me.XrTableCell71.StylePriority.UseTextAlignment = False
        Me.XrTableCell71.Tag = "154"
        Me.XrTableCell71.Text = "PODACI O MERENJU"
        Me.XrTableCell71.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.XrTableCell71.Weight = 0.3007920259152215R
        '
        'XrTableCell6
        '
        Me.XrTableCell6.BackColor = System.Drawing.Color.Transparent
        Me.XrTableCell6.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell6.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tDokument.DetaljiRel.cIzmereno")})
        Me.XrTableCell6.Dpi = 254.0!
        Me.XrTableCell6.Font = New DevExpress.Drawing.DXFont("Calibri", 14.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.XrTableCell6.ForeColor = System.Drawing.Color.Black
        Me.XrTableCell6.Name = "XrTableCell6"
        Me.XrTableCell6.StylePriority.UseBackColor = False
        Me.XrTableCell6.StylePriority.UseBorders = False
        Me.XrTableCell6.StylePriority.UseFont = False
        Me.XrTableCell6.StylePriority.UseForeColor = False
        Me.XrTableCell6.StylePriority.UseTextAlignment = False
        Me.XrTableCell6.Text = "XrTableCell6"
        Me.XrTableCell6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.XrTableCell6.Weight = 0.15641185347591513R
        '
        'XrTableCell5
        '
        Me.XrTableCell5.BackColor = System.Drawing.Color.Transparent
        Me.XrTableCell5.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell5.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tDokument.cToneIliKG")})
        Me.XrTableCell5.Dpi = 254.0!
        Me.XrTableCell5.Font = New DevExpress.Drawing.DXFont("Calibri", 14.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.XrTableCell5.ForeColor = System.Drawing.Color.Black
        Me.XrTableCell5.Name = "XrTableCell5"
        Me.XrTableCell5.StylePriority.UseBackColor = False
        Me.XrTableCell5.StylePriority.UseBorders = False
        Me.XrTableCell5.StylePriority.UseFont = False
        Me.XrTableCell5.StylePriority.UseForeColor = False
        Me.XrTableCell5.Text = "XrTableCell5"
        Me.XrTableCell5.Weight = 0.03609511654537978R
        '
        'XrTable3
        '
        Me.XrTable3.Dpi = 254.0!
        Me.XrTable3.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 300.0!)
        Me.XrTable3.Name = "XrTable3"
        Me.XrTable3.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow33, Me.XrTableRow34, Me.XrTableRow36})
        Me.XrTable3.SizeF = New System.Drawing.SizeF(819.9999!, 15.41964!)
        '
        'XrTableRow33
        '
        Me.XrTableRow33.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.xLblAmbalaza1, Me.xLblAmbalaza, Me.xCellAmbalaza, Me.xLblAmbalazaKG})
        Me.XrTableRow33.Dpi = 254.0!
        Me.XrTableRow33.Name = "XrTableRow33"
        Me.XrTableRow33.Weight = 0.005962254948031626R
        '
        'xLblAmbalaza1
        '
        Me.xLblAmbalaza1.Borders = CType(0, DevExpress.XtraPrinting.BorderSide)
        Me.xLblAmbalaza1.Dpi = 254.0!
        Me.xLblAmbalaza1.Font = New DevExpress.Drawing.DXFont("Calibri", 9.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.xLblAmbalaza1.Name = "xLblAmbalaza1"
        Me.xLblAmbalaza1.StylePriority.UseBorders = False
        Me.xLblAmbalaza1.StylePriority.UseFont = False
        Me.xLblAmbalaza1.StylePriority.UseTextAlignment = False
        Me.xLblAmbalaza1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.xLblAmbalaza1.Weight = 0.16905395216303687R
        '
        'xLblAmbalaza
        '
        Me.xLblAmbalaza.Borders = CType(0, DevExpress.XtraPrinting.BorderSide)
        Me.xLblAmbalaza.Dpi = 254.0!
        Me.xLblAmbalaza.Font = New DevExpress.Drawing.DXFont("Calibri", 9.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.xLblAmbalaza.Name = "xLblAmbalaza"
        Me.xLblAmbalaza.StylePriority.UseBorders = False
        Me.xLblAmbalaza.StylePriority.UseFont = False
        Me.xLblAmbalaza.StylePriority.UseTextAlignment = False
        Me.xLblAmbalaza.Tag = "165"
        Me.xLblAmbalaza.Text = "Ambalaža:"
        Me.xLblAmbalaza.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.xLblAmbalaza.Weight = 0.16905395216303687R
        '
        'xCellAmbalaza
        '
        Me.xCellAmbalaza.Borders = CType(0, DevExpress.XtraPrinting.BorderSide)
        Me.xCellAmbalaza.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tDokument.DetaljiRel.cAmbalaza")})
        Me.xCellAmbalaza.Dpi = 254.0!
        Me.xCellAmbalaza.Font = New DevExpress.Drawing.DXFont("Calibri", 9.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.xCellAmbalaza.Name = "xCellAmbalaza"
        Me.xCellAmbalaza.StylePriority.UseBorders = False
        Me.xCellAmbalaza.StylePriority.UseFont = False
        Me.xCellAmbalaza.StylePriority.UseTextAlignment = False
        Me.xCellAmbalaza.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.xCellAmbalaza.Weight = 0.19722948998332412R
        '
        'xLblAmbalazaKG
        '
        Me.xLblAmbalazaKG.Borders = CType(0, DevExpress.XtraPrinting.BorderSide)
        Me.xLblAmbalazaKG.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tDokument.cToneIliKG")})
        Me.xLblAmbalazaKG.Dpi = 254.0!
        Me.xLblAmbalazaKG.Font = New DevExpress.Drawing.DXFont("Calibri", 9.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.xLblAmbalazaKG.Name = "xLblAmbalazaKG"
        Me.xLblAmbalazaKG.StylePriority.UseBorders = False
        Me.xLblAmbalazaKG.StylePriority.UseFont = False
        Me.xLblAmbalazaKG.StylePriority.UseTextAlignment = False
        Me.xLblAmbalazaKG.Text = "kg"
        Me.xLblAmbalazaKG.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.xLblAmbalazaKG.Weight = 0.04226354753303091R
        '
        'XrTableRow34
        '
        Me.XrTableRow34.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.xLblUpisanaTara1, Me.xLblUpisanaTara, Me.xCellUpisanaTara, Me.xLblUpisanaTaraKG})
        Me.XrTableRow34.Dpi = 254.0!
        Me.XrTableRow34.Name = "XrTableRow34"
        Me.XrTableRow34.Weight = 0.005962254683407234R
        '
        'xLblUpisanaTara1
        '
        Me.xLblUpisanaTara1.Borders = CType(0, DevExpress.XtraPrinting.BorderSide)
        Me.xLblUpisanaTara1.Dpi = 254.0!
        Me.xLblUpisanaTara1.Font = New DevExpress.Drawing.DXFont("Calibri", 9.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.xLblUpisanaTara1.Name = "xLblUpisanaTara1"
        Me.xLblUpisanaTara1.StylePriority.UseBorders = False
        Me.xLblUpisanaTara1.StylePriority.UseFont = False
        Me.xLblUpisanaTara1.StylePriority.UseTextAlignment = False
        Me.xLblUpisanaTara1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.xLblUpisanaTara1.Weight = 0.16905395216303687R
        '
        'xLblUpisanaTara
        '
        Me.xLblUpisanaTara.Borders = CType(0, DevExpress.XtraPrinting.BorderSide)
        Me.xLblUpisanaTara.Dpi = 254.0!
        Me.xLblUpisanaTara.Font = New DevExpress.Drawing.DXFont("Calibri", 9.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.xLblUpisanaTara.Name = "xLblUpisanaTara"
        Me.xLblUpisanaTara.StylePriority.UseBorders = False
        Me.xLblUpisanaTara.StylePriority.UseFont = False
        Me.xLblUpisanaTara.StylePriority.UseTextAlignment = False
        Me.xLblUpisanaTara.Tag = "166"
        Me.xLblUpisanaTara.Text = "Upisana tara:"
        Me.xLblUpisanaTara.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.xLblUpisanaTara.Weight = 0.16905395216303687R
        '
        'xCellUpisanaTara
        '
        Me.xCellUpisanaTara.Borders = CType(0, DevExpress.XtraPrinting.BorderSide)
        Me.xCellUpisanaTara.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tDokument.cUpisanaTara")})
        Me.xCellUpisanaTara.Dpi = 254.0!
        Me.xCellUpisanaTara.Font = New DevExpress.Drawing.DXFont("Calibri", 9.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.xCellUpisanaTara.Name = "xCellUpisanaTara"
        Me.xCellUpisanaTara.StylePriority.UseBorders = False
        Me.xCellUpisanaTara.StylePriority.UseFont = False
        Me.xCellUpisanaTara.StylePriority.UseTextAlignment = False
        Me.xCellUpisanaTara.Text = "xCellUpisanaTara"
        Me.xCellUpisanaTara.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.xCellUpisanaTara.Weight = 0.19722948998332412R
        '
        'xLblUpisanaTaraKG
        '
        Me.xLblUpisanaTaraKG.Borders = CType(0, DevExpress.XtraPrinting.BorderSide)
        Me.xLblUpisanaTaraKG.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tDokument.cToneIliKG")})
        Me.xLblUpisanaTaraKG.Dpi = 254.0!
        Me.xLblUpisanaTaraKG.Font = New DevExpress.Drawing.DXFont("Calibri", 9.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.xLblUpisanaTaraKG.Name = "xLblUpisanaTaraKG"
        Me.xLblUpisanaTaraKG.StylePriority.UseBorders = False
        Me.xLblUpisanaTaraKG.StylePriority.UseFont = False
        Me.xLblUpisanaTaraKG.StylePriority.UseTextAlignment = False
        Me.xLblUpisanaTaraKG.Text = "xLblUpisanaTaraKG"
        Me.xLblUpisanaTaraKG.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.xLblUpisanaTaraKG.Weight = 0.04226354753303091R
        '
        'XrTableRow36
        '
        Me.XrTableRow36.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell45})
        Me.XrTableRow36.Dpi = 254.0!
        Me.XrTableRow36.Name = "XrTableRow36"
        Me.XrTableRow36.Weight = 0.006462648617872935R
        '
        'XrTableCell45
        '
        Me.XrTableCell45.Borders = CType(0, DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell45.Dpi = 254.0!
        Me.XrTableCell45.Font = New DevExpress.Drawing.DXFont("Calibri", 14.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.XrTableCell45.Name = "XrTableCell45"
        Me.XrTableCell45.StylePriority.UseBorders = False
        Me.XrTableCell45.StylePriority.UseFont = False
        Me.XrTableCell45.StylePriority.UseTextAlignment = False
        Me.XrTableCell45.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrTableCell45.Weight = 0.8170939793587839R
        '
        'XrTable6
        '
        Me.XrTable6.Dpi = 254.0!
        Me.XrTable6.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 140.0!)
        Me.XrTable6.Name = "XrTable6"
        Me.XrTable6.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow2, Me.XrTableRow12, Me.XrTableRow18, Me.XrTableRow19})
        Me.XrTable6.SizeF = New System.Drawing.SizeF(820.0!, 160.0!)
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
        Me.XrTableCell38.Borders = CType(0, DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell38.Dpi = 254.0!
        Me.XrTableCell38.Font = New DevExpress.Drawing.DXFont("Calibri", 9.0!)
        Me.XrTableCell38.Name = "XrTableCell38"
        Me.XrTableCell38.StylePriority.UseBorders = False
        Me.XrTableCell38.StylePriority.UseFont = False
        Me.XrTableCell38.Tag = "161"
        Me.XrTableCell38.Text = "Vozač:"
        Me.XrTableCell38.Weight = 0.05730292776585354R
        '
        'XrTableCell39
        '
        Me.XrTableCell39.Borders = CType(0, DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell39.CanGrow = False
        Me.XrTableCell39.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tDokument.DetaljiRel.Vozac")})
        Me.XrTableCell39.Dpi = 254.0!
        Me.XrTableCell39.Font = New DevExpress.Drawing.DXFont("Calibri", 9.0!)
        Me.XrTableCell39.Name = "XrTableCell39"
        Me.XrTableCell39.StylePriority.UseBorders = False
        Me.XrTableCell39.StylePriority.UseFont = False
        Me.XrTableCell39.Weight = 0.13910743509111803R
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
        Me.XrTableCell43.Dpi = 254.0!
        Me.XrTableCell43.Font = New DevExpress.Drawing.DXFont("Calibri", 9.0!)
        Me.XrTableCell43.Name = "XrTableCell43"
        Me.XrTableCell43.StylePriority.UseFont = False
        Me.XrTableCell43.Tag = "162"
        Me.XrTableCell43.Text = "Br. LK:"
        Me.XrTableCell43.Weight = 0.05730292776585354R
        '
        'XrTableCell44
        '
        Me.XrTableCell44.CanGrow = False
        Me.XrTableCell44.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tDokument.DetaljiRel.LkBroj")})
        Me.XrTableCell44.Dpi = 254.0!
        Me.XrTableCell44.Font = New DevExpress.Drawing.DXFont("Calibri", 9.0!)
        Me.XrTableCell44.Name = "XrTableCell44"
        Me.XrTableCell44.StylePriority.UseFont = False
        Me.XrTableCell44.Weight = 0.13910743509111803R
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
        Me.XrTableCell61.Dpi = 254.0!
        Me.XrTableCell61.Font = New DevExpress.Drawing.DXFont("Calibri", 9.0!)
        Me.XrTableCell61.Name = "XrTableCell61"
        Me.XrTableCell61.StylePriority.UseFont = False
        Me.XrTableCell61.Tag = "163"
        Me.XrTableCell61.Text = "Registracija:"
        Me.XrTableCell61.Weight = 0.05730292776585354R
        '
        'XrTableCell62
        '
        Me.XrTableCell62.CanGrow = False
        Me.XrTableCell62.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tDokument.DetaljiRel.RegistarskaOznaka")})
        Me.XrTableCell62.Dpi = 254.0!
        Me.XrTableCell62.Font = New DevExpress.Drawing.DXFont("Calibri", 9.0!)
        Me.XrTableCell62.Name = "XrTableCell62"
        Me.XrTableCell62.StylePriority.UseFont = False
        Me.XrTableCell62.Weight = 0.13910743509111803R
        '
        'XrTableRow19
        '
        Me.XrTableRow19.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell65, Me.XrTableCell67})
        Me.XrTableRow19.Dpi = 254.0!
        Me.XrTableRow19.Name = "XrTableRow19"
        Me.XrTableRow19.Weight = 0.3577329136869545R
        '
        'XrTableCell65
        '
        Me.XrTableCell65.Borders = CType(0, DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell65.Dpi = 254.0!
        Me.XrTableCell65.Font = New DevExpress.Drawing.DXFont("Calibri", 9.0!)
        Me.XrTableCell65.Name = "XrTableCell65"
        Me.XrTableCell65.StylePriority.UseBorders = False
        Me.XrTableCell65.StylePriority.UseFont = False
        Me.XrTableCell65.Tag = "164"
        Me.XrTableCell65.Text = "Napomena:"
        Me.XrTableCell65.Weight = 0.05730292776585354R
        '
        'XrTableCell67
        '
        Me.XrTableCell67.Borders = CType(0, DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell67.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tDokument.DetaljiRel.Napomena")})
        Me.XrTableCell67.Dpi = 254.0!
        Me.XrTableCell67.Font = New DevExpress.Drawing.DXFont("Calibri", 9.0!)
        Me.XrTableCell67.Name = "XrTableCell67"
        Me.XrTableCell67.StylePriority.UseBorders = False
        Me.XrTableCell67.StylePriority.UseFont = False
        Me.XrTableCell67.Weight = 0.13910743509111803R
        '
        'XrTable2
        '
        Me.XrTable2.Dpi = 254.0!
        Me.XrTable2.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 60.0!)
        Me.XrTable2.Name = "XrTable2"
        Me.XrTable2.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow15, Me.XrTableRow17})
        Me.XrTable2.SizeF = New System.Drawing.SizeF(820.0!, 79.99997!)
        '
        'XrTableRow15
        '
        Me.XrTableRow15.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell26, Me.XrTableCell27})
        Me.XrTableRow15.Dpi = 254.0!
        Me.XrTableRow15.Name = "XrTableRow15"
        Me.XrTableRow15.Weight = 0.23431528601553098R
        '
        'XrTableCell26
        '
        Me.XrTableCell26.Dpi = 254.0!
        Me.XrTableCell26.Font = New DevExpress.Drawing.DXFont("Calibri", 9.0!)
        Me.XrTableCell26.Name = "XrTableCell26"
        Me.XrTableCell26.StylePriority.UseFont = False
        Me.XrTableCell26.Tag = "159"
        Me.XrTableCell26.Text = "Vagar:"
        Me.XrTableCell26.Weight = 0.06908157242952102R
        '
        'XrTableCell27
        '
        Me.XrTableCell27.CanGrow = False
        Me.XrTableCell27.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tDokument.DetaljiRel.cVagarVaga")})
        Me.XrTableCell27.Dpi = 254.0!
        Me.XrTableCell27.Font = New DevExpress.Drawing.DXFont("Calibri", 9.0!)
        Me.XrTableCell27.Name = "XrTableCell27"
        Me.XrTableCell27.StylePriority.UseFont = False
        Me.XrTableCell27.Weight = 0.1669471335230592R
        '
        'XrTableRow17
        '
        Me.XrTableRow17.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell34, Me.XrTableCell35})
        Me.XrTableRow17.Dpi = 254.0!
        Me.XrTableRow17.Name = "XrTableRow17"
        Me.XrTableRow17.Weight = 0.2343150705726929R
        '
        'XrTableCell34
        '
        Me.XrTableCell34.Borders = CType(0, DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell34.Dpi = 254.0!
        Me.XrTableCell34.Font = New DevExpress.Drawing.DXFont("Calibri", 9.0!)
        Me.XrTableCell34.Name = "XrTableCell34"
        Me.XrTableCell34.StylePriority.UseBorders = False
        Me.XrTableCell34.StylePriority.UseFont = False
        Me.XrTableCell34.Tag = "160"
        Me.XrTableCell34.Text = "Datum i vreme:"
        Me.XrTableCell34.Weight = 0.06908157242952102R
        '
        'XrTableCell35
        '
        Me.XrTableCell35.Borders = CType(0, DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell35.CanGrow = False
        Me.XrTableCell35.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tDokument.DetaljiRel.DatumIVreme", "{0:d.M.yyyy. HH.mm}")})
        Me.XrTableCell35.Dpi = 254.0!
        Me.XrTableCell35.Font = New DevExpress.Drawing.DXFont("Calibri", 9.0!)
        Me.XrTableCell35.Name = "XrTableCell35"
        Me.XrTableCell35.StylePriority.UseBorders = False
        Me.XrTableCell35.StylePriority.UseFont = False
        Me.XrTableCell35.Weight = 0.1669471335230592R
        '
        'ReportFooter
        '
        Me.ReportFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrTable4})
        Me.ReportFooter.Dpi = 254.0!
        Me.ReportFooter.HeightF = 40.00002!
        Me.ReportFooter.Name = "ReportFooter"
        '
        'XrTable4
        '
        Me.XrTable4.Dpi = 254.0!
        Me.XrTable4.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrTable4.Name = "XrTable4"
        Me.XrTable4.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow24})
        Me.XrTable4.SizeF = New System.Drawing.SizeF(820.0!, 40.00002!)
        '
        'XrTableRow24
        '
        Me.XrTableRow24.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell4, Me.xLblNeto, Me.xCellNeto, Me.XrTableCell78})
        Me.XrTableRow24.Dpi = 254.0!
        Me.XrTableRow24.Name = "XrTableRow24"
        Me.XrTableRow24.Weight = 0.38158180977777273R
        '
        'XrTableCell4
        '
        Me.XrTableCell4.Borders = CType(DevExpress.XtraPrinting.BorderSide.Top, DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell4.Dpi = 254.0!
        Me.XrTableCell4.Font = New DevExpress.Drawing.DXFont("Calibri", 14.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.XrTableCell4.Name = "XrTableCell4"
        Me.XrTableCell4.StylePriority.UseBorders = False
        Me.XrTableCell4.StylePriority.UseFont = False
        Me.XrTableCell4.StylePriority.UseTextAlignment = False
        Me.XrTableCell4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.XrTableCell4.Weight = 0.13831687878968482R
        '
        'xLblNeto
        '
        Me.xLblNeto.Borders = CType(DevExpress.XtraPrinting.BorderSide.Top, DevExpress.XtraPrinting.BorderSide)
        Me.xLblNeto.Dpi = 254.0!
        Me.xLblNeto.Font = New DevExpress.Drawing.DXFont("Calibri", 14.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.xLblNeto.Name = "xLblNeto"
        Me.xLblNeto.StylePriority.UseBorders = False
        Me.xLblNeto.StylePriority.UseFont = False
        Me.xLblNeto.StylePriority.UseTextAlignment = False
        Me.xLblNeto.Text = "NETO:"
        Me.xLblNeto.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.xLblNeto.Weight = 0.13831687878968482R
        '
        'xCellNeto
        '
        Me.xCellNeto.Borders = CType(DevExpress.XtraPrinting.BorderSide.Top, DevExpress.XtraPrinting.BorderSide)
        Me.xCellNeto.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tDokument.DetaljiRel.Izmereno")})
        Me.xCellNeto.Dpi = 254.0!
        Me.xCellNeto.Font = New DevExpress.Drawing.DXFont("Calibri", 14.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.xCellNeto.Name = "xCellNeto"
        Me.xCellNeto.StylePriority.UseBorders = False
        Me.xCellNeto.StylePriority.UseFont = False
        Me.xCellNeto.StylePriority.UseTextAlignment = False
        XrSummary1.Func = DevExpress.XtraReports.UI.SummaryFunc.Custom
        XrSummary1.Running = DevExpress.XtraReports.UI.SummaryRunning.Page
        Me.xCellNeto.Summary = XrSummary1
        Me.xCellNeto.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.xCellNeto.Weight = 0.15808776362316984R
        '
        'XrTableCell78
        '
        Me.XrTableCell78.Borders = CType(DevExpress.XtraPrinting.BorderSide.Top, DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell78.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tDokument.cToneIliKG")})
        Me.XrTableCell78.Dpi = 254.0!
        Me.XrTableCell78.Font = New DevExpress.Drawing.DXFont("Calibri", 14.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.XrTableCell78.Name = "XrTableCell78"
        Me.XrTableCell78.StylePriority.UseBorders = False
        Me.XrTableCell78.StylePriority.UseFont = False
        Me.XrTableCell78.StylePriority.UseTextAlignment = False
        Me.XrTableCell78.Text = "kg"
        Me.XrTableCell78.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrTableCell78.Weight = 0.03786112972562687R
        '
        'ReportHeader
        '
        Me.ReportHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.xTblNaslov, Me.xTblMaticniPodaci, Me.xPicLogo})
        Me.ReportHeader.Dpi = 254.0!
        Me.ReportHeader.HeightF = 200.0!
        Me.ReportHeader.Name = "ReportHeader"
        '
        'xTblNaslov
        '
        Me.xTblNaslov.Dpi = 254.0!
        Me.xTblNaslov.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 120.0!)
        Me.xTblNaslov.Name = "xTblNaslov"
        Me.xTblNaslov.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow21, Me.XrTableRow31})
        Me.xTblNaslov.SizeF = New System.Drawing.SizeF(560.0!, 80.0!)
        '
        'XrTableRow21
        '
        Me.XrTableRow21.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell2, Me.XrTableCell7})
        Me.XrTableRow21.Dpi = 254.0!
        Me.XrTableRow21.Name = "XrTableRow21"
        Me.XrTableRow21.StylePriority.UseTextAlignment = False
        Me.XrTableRow21.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.XrTableRow21.Weight = 0.15899244817700445R
        '
        'XrTableCell2
        '
        Me.XrTableCell2.Borders = CType(0, DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell2.CanGrow = False
        Me.XrTableCell2.Dpi = 254.0!
        Me.XrTableCell2.Font = New DevExpress.Drawing.DXFont("Calibri", 10.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.XrTableCell2.Name = "XrTableCell2"
        Me.XrTableCell2.StylePriority.UseBorders = False
        Me.XrTableCell2.StylePriority.UseFont = False
        Me.XrTableCell2.StylePriority.UseTextAlignment = False
        Me.XrTableCell2.Tag = "171"
        Me.XrTableCell2.Text = "Protokol o merenju br:"
        Me.XrTableCell2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.XrTableCell2.Weight = 1.052058822226868R
        '
        'XrTableCell7
        '
        Me.XrTableCell7.Borders = CType(0, DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell7.CanGrow = False
        Me.XrTableCell7.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tDokument.cBrojProtokola")})
        Me.XrTableCell7.Dpi = 254.0!
        Me.XrTableCell7.Font = New DevExpress.Drawing.DXFont("Calibri", 11.0!)
        Me.XrTableCell7.Name = "XrTableCell7"
        Me.XrTableCell7.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.XrTableCell7.StylePriority.UseBorders = False
        Me.XrTableCell7.StylePriority.UseFont = False
        Me.XrTableCell7.StylePriority.UsePadding = False
        Me.XrTableCell7.StylePriority.UseTextAlignment = False
        Me.XrTableCell7.Text = "XrTableCell4"
        Me.XrTableCell7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.XrTableCell7.Weight = 0.6807439065963272R
        '
        'XrTableRow31
        '
        Me.XrTableRow31.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.xCellRucnoMerenje})
        Me.XrTableRow31.Dpi = 254.0!
        Me.XrTableRow31.Name = "XrTableRow31"
        Me.XrTableRow31.Weight = 0.15899267036950376R
        '
        'xCellRucnoMerenje
        '
        Me.xCellRucnoMerenje.Borders = CType(0, DevExpress.XtraPrinting.BorderSide)
        Me.xCellRucnoMerenje.Dpi = 254.0!
        Me.xCellRucnoMerenje.Font = New DevExpress.Drawing.DXFont("Calibri", 11.0!)
        Me.xCellRucnoMerenje.Name = "xCellRucnoMerenje"
        Me.xCellRucnoMerenje.StylePriority.UseBorders = False
        Me.xCellRucnoMerenje.StylePriority.UseFont = False
        Me.xCellRucnoMerenje.StylePriority.UseTextAlignment = False
        Me.xCellRucnoMerenje.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.xCellRucnoMerenje.Weight = 2.166003411028994R
        '
        'xTblMaticniPodaci
        '
        Me.xTblMaticniPodaci.Dpi = 254.0!
        Me.xTblMaticniPodaci.Font = New DevExpress.Drawing.DXFont("Calibri", 11.0!)
        Me.xTblMaticniPodaci.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.xTblMaticniPodaci.Name = "xTblMaticniPodaci"
        Me.xTblMaticniPodaci.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow3, Me.XrTableRow28, Me.XrTableRow29})
        Me.xTblMaticniPodaci.SizeF = New System.Drawing.SizeF(560.0!, 120.0!)
        Me.xTblMaticniPodaci.StylePriority.UseFont = False
        '
        'XrTableRow3
        '
        Me.XrTableRow3.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell60})
        Me.XrTableRow3.Dpi = 254.0!
        Me.XrTableRow3.Name = "XrTableRow3"
        Me.XrTableRow3.Weight = 0.06115855860305135R
        '
        'XrTableCell60
        '
        Me.XrTableCell60.Borders = CType(0, DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell60.CanGrow = False
        Me.XrTableCell60.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.Naziv, "Text", "")})
        Me.XrTableCell60.Dpi = 254.0!
        Me.XrTableCell60.Font = New DevExpress.Drawing.DXFont("Calibri", 10.0!, DevExpress.Drawing.DXFontStyle.Bold)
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
        Me.XrTableRow28.Weight = 0.061158623383590655R
        '
        'XrTableCell68
        '
        Me.XrTableCell68.Borders = CType(0, DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell68.CanGrow = False
        Me.XrTableCell68.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.Adresa, "Text", "")})
        Me.XrTableCell68.Dpi = 254.0!
        Me.XrTableCell68.Font = New DevExpress.Drawing.DXFont("Calibri", 9.0!)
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
        Me.XrTableRow29.Weight = 0.06115862171715093R
        '
        'XrTableCell73
        '
        Me.XrTableCell73.Borders = CType(0, DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell73.CanGrow = False
        Me.XrTableCell73.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.Grad, "Text", "")})
        Me.XrTableCell73.Dpi = 254.0!
        Me.XrTableCell73.Font = New DevExpress.Drawing.DXFont("Calibri", 9.0!)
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
        Me.xPicLogo.LocationFloat = New DevExpress.Utils.PointFloat(560.0!, 0.0!)
        Me.xPicLogo.Name = "xPicLogo"
        Me.xPicLogo.SizeF = New System.Drawing.SizeF(260.0!, 200.0!)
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
        Me.ReportFooter1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrTable8})
        Me.ReportFooter1.Dpi = 254.0!
        Me.ReportFooter1.HeightF = 40.00003!
        Me.ReportFooter1.Name = "ReportFooter1"
        '
        'XrTable8
        '
        Me.XrTable8.Dpi = 254.0!
        Me.XrTable8.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrTable8.Name = "XrTable8"
        Me.XrTable8.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow22, Me.XrTableRow9})
        Me.XrTable8.SizeF = New System.Drawing.SizeF(820.0!, 40.00003!)
        '
        'XrTableRow22
        '
        Me.XrTableRow22.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell3})
        Me.XrTableRow22.Dpi = 254.0!
        Me.XrTableRow22.Name = "XrTableRow22"
        Me.XrTableRow22.Weight = 0.11924425792337845R
        '
        'XrTableCell3
        '
        Me.XrTableCell3.Dpi = 254.0!
        Me.XrTableCell3.Name = "XrTableCell3"
        Me.XrTableCell3.Weight = 1.365238570632943R
        '
        'XrTableRow9
        '
        Me.XrTableRow9.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell19})
        Me.XrTableRow9.Dpi = 254.0!
        Me.XrTableRow9.Name = "XrTableRow9"
        Me.XrTableRow9.Weight = 0.8347104422966916R
        '
        'XrTableCell19
        '
        Me.XrTableCell19.Borders = CType(DevExpress.XtraPrinting.BorderSide.Top, DevExpress.XtraPrinting.BorderSide)
        Me.XrTableCell19.Dpi = 254.0!
        Me.XrTableCell19.Font = New DevExpress.Drawing.DXFont("Calibri", 8.0!)
        Me.XrTableCell19.Name = "XrTableCell19"
        Me.XrTableCell19.StylePriority.UseBorders = False
        Me.XrTableCell19.StylePriority.UseFont = False
        Me.XrTableCell19.StylePriority.UseTextAlignment = False
        Me.XrTableCell19.Tag = "225"
        Me.XrTableCell19.Text = "Fabrika vaga ""PRIMER"" : www.primer.example : info@primer.example"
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
        'cNazivMerenja
        '
        Me.cNazivMerenja.DataMember = "tDokument.DetaljiRel"
        Me.cNazivMerenja.Expression = "[VrstaMerenjaOpis] + ' - ' +[TipMerenjaOpis]"
        Me.cNazivMerenja.Name = "cNazivMerenja"
        '
        'cVagarVaga
        '
        Me.cVagarVaga.DataMember = "tDokument.DetaljiRel"
        Me.cVagarVaga.Expression = "[OperaterImeIPrezime] + ' (' + [VagaNaziv]+')'"
        Me.cVagarVaga.Name = "cVagarVaga"
        '
        'xRepMerenje_95x150_
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.TopMargin, Me.BottomMargin, Me.DetailReport, Me.ReportHeader, Me.ReportFooter1})
        Me.CalculatedFields.AddRange(New DevExpress.XtraReports.UI.CalculatedField() {Me.cBrojProtokola, Me.cKomitentAdresa, Me.cPrevoznikAdresa, Me.cIzmereno, Me.cToneIliKG, Me.cAmbalaza, Me.cUpisanaTara, Me.cNazivMerenja, Me.cVagarVaga})
        Me.DataSourceSchema = resources.GetString("$this.DataSourceSchema")
        Me.DisplayName = "Protokol o merenju"
        Me.Dpi = 254.0!
        Me.Font = New DevExpress.Drawing.DXFont("Calibri", 9.75!)
        Me.Margins = New DevExpress.Drawing.DXMargins(70.0!, 60.0!, 60.0!, 60.0!)
        Me.PageHeight = 1500
        Me.PageWidth = 950
        Me.PaperKind = DevExpress.Drawing.Printing.DXPaperKind.Custom
        Me.Parameters.AddRange(New DevExpress.XtraReports.Parameters.Parameter() {Me.Naziv, Me.Grad, Me.Adresa, Me.Telefon, Me.Tone})
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.SnapGridSize = 20.0!
        Me.SnappingMode = DevExpress.XtraReports.UI.SnappingMode.SnapToGrid
        Me.Version = "17.2"
        CType(Me.XrTable1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTable5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTable3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTable6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTable2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTable4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xTblNaslov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xTblMaticniPodaci, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTable8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents XrTable1 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents DetailReport As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail1 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents xTblMaticniPodaci As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow3 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell60 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cBrojProtokola As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents XrTableRow6 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents xLblKomitent1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xCellKomitent1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow7 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents xLblKomitent2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xCellKomitent2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable2 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow15 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell26 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell27 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow17 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell34 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell35 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cKomitentAdresa As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents cPrevoznikAdresa As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents XrTable4 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow24 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents xLblNeto As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xCellNeto As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ReportFooter1 As DevExpress.XtraReports.UI.ReportFooterBand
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
    Friend WithEvents XrTable5 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow20 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell71 As DevExpress.XtraReports.UI.XRTableCell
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
    Friend WithEvents XrTableCell78 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cIzmereno As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents cToneIliKG As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents cAmbalaza As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents cUpisanaTara As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents xTblNaslov As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow21 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell7 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow31 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents xCellRucnoMerenje As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable8 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow22 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow1 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents xLblPrevoznik1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xCellPrevoznik1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow4 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents xLblPrevoznik2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xCellPrevoznik2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow5 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell41 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow9 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell19 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow10 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents xLblRoba As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xCellRoba As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow11 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents xLblParam1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xCellParam1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow26 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents xLblParam2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xCellParam2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow27 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents xLblParam3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xCellParam3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow30 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents xLblParam4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xCellParam4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cNazivMerenja As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents XrTable3 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow33 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents xLblAmbalaza1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xLblAmbalaza As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xCellAmbalaza As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xLblAmbalazaKG As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow34 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents xLblUpisanaTara1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xLblUpisanaTara As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xCellUpisanaTara As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xLblUpisanaTaraKG As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow36 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell45 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cVagarVaga As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents XrTableCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell5 As DevExpress.XtraReports.UI.XRTableCell
End Class
