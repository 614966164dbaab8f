<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class xRepPregledMerenja
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim XrSummary1 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary2 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xRepPregledMerenja))
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.XrTable6 = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow6 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.xLblOd = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableRow8 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.xCellOd = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableRow9 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.xLblDo = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableRow10 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.xCellDo = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable4 = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow13 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.xLblUslov = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableRow14 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.xCellUslov = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTable3 = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow31 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell75 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableRow4 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell8 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.ReportHeader = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.XrPictureBox1 = New DevExpress.XtraReports.UI.XRPictureBox()
        Me.xPicLogo = New DevExpress.XtraReports.UI.XRPictureBox()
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
        Me.XrTableRow30 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell74 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Telefon = New DevExpress.XtraReports.Parameters.Parameter()
        Me.XrTable2 = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow2 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell30 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell31 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell32 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell33 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell34 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell35 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell37 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailReport = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.Detail1 = New DevExpress.XtraReports.UI.DetailBand()
        Me.ReportHeader1 = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.XrTable5 = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow20 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell9 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell10 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell11 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell12 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell13 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell14 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.XrTable1 = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow7 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell19 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell20 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell21 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Tone = New DevExpress.XtraReports.Parameters.Parameter()
        Me.cNetoKgIliTone = New DevExpress.XtraReports.UI.CalculatedField()
        Me.cIzmerenoKgIliTone = New DevExpress.XtraReports.UI.CalculatedField()
        Me.cLblNeto = New DevExpress.XtraReports.UI.CalculatedField()
        Me.cLblIzmereno = New DevExpress.XtraReports.UI.CalculatedField()
        CType(Me.XrTable6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTable4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTable3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xTblMaticniPodaci, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTable2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTable5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTable1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrTable6, Me.XrTable4, Me.XrTable3})
        Me.Detail.Dpi = 254.0!
        Me.Detail.HeightF = 302.9166!
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrTable6
        '
        Me.XrTable6.Dpi = 254.0!
        Me.XrTable6.LocationFloat = New DevExpress.Utils.PointFloat(949.9999!, 225.0!)
        Me.XrTable6.Name = "XrTable6"
        Me.XrTable6.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow6, Me.XrTableRow8, Me.XrTableRow9, Me.XrTableRow10})
        Me.XrTable6.SizeF = New System.Drawing.SizeF(799.9998!, 5.291656!)
        '
        'XrTableRow6
        '
        Me.XrTableRow6.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.xLblOd})
        Me.XrTableRow6.Dpi = 254.0!
        Me.XrTableRow6.Name = "XrTableRow6"
        Me.XrTableRow6.Weight = 0.037160712184911127R
        '
        'xLblOd
        '
        Me.xLblOd.BackColor = System.Drawing.Color.Transparent
        Me.xLblOd.Dpi = 254.0!
        Me.xLblOd.Font = New DevExpress.Drawing.DXFont("Calibri", 12.0!, CType((DevExpress.Drawing.DXFontStyle.Bold Or DevExpress.Drawing.DXFontStyle.Italic), DevExpress.Drawing.DXFontStyle))
        Me.xLblOd.ForeColor = System.Drawing.Color.Black
        Me.xLblOd.Name = "xLblOd"
        Me.xLblOd.StylePriority.UseBackColor = False
        Me.xLblOd.StylePriority.UseFont = False
        Me.xLblOd.StylePriority.UseForeColor = False
        Me.xLblOd.StylePriority.UseTextAlignment = False
        Me.xLblOd.Tag = "180"
        Me.xLblOd.Text = "Izveštaj za period od:"
        Me.xLblOd.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.xLblOd.Weight = 4.3320068220579878R
        '
        'XrTableRow8
        '
        Me.XrTableRow8.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.xCellOd})
        Me.XrTableRow8.Dpi = 254.0!
        Me.XrTableRow8.Name = "XrTableRow8"
        Me.XrTableRow8.Weight = 0.06920082538249461R
        '
        'xCellOd
        '
        Me.xCellOd.BorderColor = System.Drawing.Color.DimGray
        Me.xCellOd.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.xCellOd.Dpi = 254.0!
        Me.xCellOd.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[tZaglavlje.DatumOd]")})
        Me.xCellOd.Font = New DevExpress.Drawing.DXFont("Calibri", 16.0!)
        Me.xCellOd.Name = "xCellOd"
        Me.xCellOd.StylePriority.UseBorderColor = False
        Me.xCellOd.StylePriority.UseBorders = False
        Me.xCellOd.StylePriority.UseFont = False
        Me.xCellOd.StylePriority.UseTextAlignment = False
        Me.xCellOd.Text = "XrTableCell4"
        Me.xCellOd.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        CType(Me.xCellOd, DevExpress.XtraReports.UI.XRLabel).TextFormatString = "{0:dd.MM.yyyy.}"
        Me.xCellOd.Weight = 4.3320068220579878R
        '
        'XrTableRow9
        '
        Me.XrTableRow9.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.xLblDo})
        Me.XrTableRow9.Dpi = 254.0!
        Me.XrTableRow9.Name = "XrTableRow9"
        Me.XrTableRow9.Weight = 0.06920086668760451R
        '
        'xLblDo
        '
        Me.xLblDo.BackColor = System.Drawing.Color.Transparent
        Me.xLblDo.Dpi = 254.0!
        Me.xLblDo.Font = New DevExpress.Drawing.DXFont("Calibri", 12.0!, CType((DevExpress.Drawing.DXFontStyle.Bold Or DevExpress.Drawing.DXFontStyle.Italic), DevExpress.Drawing.DXFontStyle))
        Me.xLblDo.ForeColor = System.Drawing.Color.Black
        Me.xLblDo.Name = "xLblDo"
        Me.xLblDo.StylePriority.UseBackColor = False
        Me.xLblDo.StylePriority.UseFont = False
        Me.xLblDo.StylePriority.UseForeColor = False
        Me.xLblDo.StylePriority.UseTextAlignment = False
        Me.xLblDo.Tag = "181"
        Me.xLblDo.Text = "Izveštaj za period do:"
        Me.xLblDo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.xLblDo.Weight = 4.3320068220579878R
        Me.xLblDo.WordWrap = False
        '
        'XrTableRow10
        '
        Me.XrTableRow10.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.xCellDo})
        Me.XrTableRow10.Dpi = 254.0!
        Me.XrTableRow10.Name = "XrTableRow10"
        Me.XrTableRow10.Weight = 0.037160753295721216R
        '
        'xCellDo
        '
        Me.xCellDo.BorderColor = System.Drawing.Color.DimGray
        Me.xCellDo.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.xCellDo.Dpi = 254.0!
        Me.xCellDo.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[tZaglavlje.DatumDo]")})
        Me.xCellDo.Font = New DevExpress.Drawing.DXFont("Calibri", 16.0!)
        Me.xCellDo.Name = "xCellDo"
        Me.xCellDo.StylePriority.UseBorderColor = False
        Me.xCellDo.StylePriority.UseBorders = False
        Me.xCellDo.StylePriority.UseFont = False
        Me.xCellDo.StylePriority.UseTextAlignment = False
        Me.xCellDo.Text = "XrTableCell6"
        Me.xCellDo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        CType(Me.xCellDo, DevExpress.XtraReports.UI.XRLabel).TextFormatString = "{0:dd.MM.yyyy.}"
        Me.xCellDo.Weight = 4.3320068220579878R
        '
        'XrTable4
        '
        Me.XrTable4.Dpi = 254.0!
        Me.XrTable4.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 225.0!)
        Me.XrTable4.Name = "XrTable4"
        Me.XrTable4.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow13, Me.XrTableRow14})
        Me.XrTable4.SizeF = New System.Drawing.SizeF(800.0!, 5.291656!)
        '
        'XrTableRow13
        '
        Me.XrTableRow13.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.xLblUslov})
        Me.XrTableRow13.Dpi = 254.0!
        Me.XrTableRow13.Name = "XrTableRow13"
        Me.XrTableRow13.Weight = 0.037160731093590027R
        '
        'xLblUslov
        '
        Me.xLblUslov.BackColor = System.Drawing.Color.Transparent
        Me.xLblUslov.Dpi = 254.0!
        Me.xLblUslov.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[tZaglavlje.NazivUslova]")})
        Me.xLblUslov.Font = New DevExpress.Drawing.DXFont("Calibri", 12.0!, CType((DevExpress.Drawing.DXFontStyle.Bold Or DevExpress.Drawing.DXFontStyle.Italic), DevExpress.Drawing.DXFontStyle))
        Me.xLblUslov.ForeColor = System.Drawing.Color.Black
        Me.xLblUslov.Name = "xLblUslov"
        Me.xLblUslov.StylePriority.UseBackColor = False
        Me.xLblUslov.StylePriority.UseFont = False
        Me.xLblUslov.StylePriority.UseForeColor = False
        Me.xLblUslov.StylePriority.UseTextAlignment = False
        Me.xLblUslov.Text = "xLblUslov"
        Me.xLblUslov.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.xLblUslov.Weight = 4.3320068220579878R
        '
        'XrTableRow14
        '
        Me.XrTableRow14.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.xCellUslov})
        Me.XrTableRow14.Dpi = 254.0!
        Me.XrTableRow14.Name = "XrTableRow14"
        Me.XrTableRow14.Weight = 0.037160713359840725R
        '
        'xCellUslov
        '
        Me.xCellUslov.BorderColor = System.Drawing.Color.DimGray
        Me.xCellUslov.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.xCellUslov.Dpi = 254.0!
        Me.xCellUslov.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[tZaglavlje.Uslov]")})
        Me.xCellUslov.Font = New DevExpress.Drawing.DXFont("Calibri", 16.0!)
        Me.xCellUslov.Name = "xCellUslov"
        Me.xCellUslov.StylePriority.UseBorderColor = False
        Me.xCellUslov.StylePriority.UseBorders = False
        Me.xCellUslov.StylePriority.UseFont = False
        Me.xCellUslov.StylePriority.UseTextAlignment = False
        Me.xCellUslov.Text = "XrTableCell1"
        Me.xCellUslov.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.xCellUslov.Weight = 4.3320068220579878R
        '
        'XrTable3
        '
        Me.XrTable3.Dpi = 254.0!
        Me.XrTable3.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrTable3.Name = "XrTable3"
        Me.XrTable3.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow31, Me.XrTableRow4})
        Me.XrTable3.SizeF = New System.Drawing.SizeF(1750.0!, 208.2213!)
        '
        'XrTableRow31
        '
        Me.XrTableRow31.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell75})
        Me.XrTableRow31.Dpi = 254.0!
        Me.XrTableRow31.Name = "XrTableRow31"
        Me.XrTableRow31.Weight = 0.35112475471634432R
        '
        'XrTableCell75
        '
        Me.XrTableCell75.Borders = DevExpress.XtraPrinting.BorderSide.Top
        Me.XrTableCell75.Dpi = 254.0!
        Me.XrTableCell75.Font = New DevExpress.Drawing.DXFont("Calibri", 18.0!)
        Me.XrTableCell75.Name = "XrTableCell75"
        Me.XrTableCell75.StylePriority.UseBorders = False
        Me.XrTableCell75.StylePriority.UseFont = False
        Me.XrTableCell75.StylePriority.UseTextAlignment = False
        Me.XrTableCell75.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrTableCell75.Weight = 3.4656054576463898R
        '
        'XrTableRow4
        '
        Me.XrTableRow4.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell8})
        Me.XrTableRow4.Dpi = 254.0!
        Me.XrTableRow4.Name = "XrTableRow4"
        Me.XrTableRow4.Weight = 1.1111084095754433R
        '
        'XrTableCell8
        '
        Me.XrTableCell8.Dpi = 254.0!
        Me.XrTableCell8.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[tZaglavlje.VrstaUslova]")})
        Me.XrTableCell8.Font = New DevExpress.Drawing.DXFont("Calibri", 20.0!)
        Me.XrTableCell8.Name = "XrTableCell8"
        Me.XrTableCell8.StylePriority.UseFont = False
        Me.XrTableCell8.StylePriority.UseTextAlignment = False
        Me.XrTableCell8.Text = "RUČNO UPISANO MERENJE"
        Me.XrTableCell8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.XrTableCell8.Weight = 4.3320068220579878R
        '
        'TopMargin
        '
        Me.TopMargin.Dpi = 254.0!
        Me.TopMargin.HeightF = 200.0!
        Me.TopMargin.Name = "TopMargin"
        Me.TopMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.TopMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'BottomMargin
        '
        Me.BottomMargin.Dpi = 254.0!
        Me.BottomMargin.HeightF = 200.0!
        Me.BottomMargin.Name = "BottomMargin"
        Me.BottomMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.BottomMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'ReportHeader
        '
        Me.ReportHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPictureBox1, Me.xPicLogo, Me.xTblMaticniPodaci})
        Me.ReportHeader.Dpi = 254.0!
        Me.ReportHeader.HeightF = 325.0001!
        Me.ReportHeader.Name = "ReportHeader"
        '
        'XrPictureBox1
        '
        Me.XrPictureBox1.Dpi = 254.0!
        Me.XrPictureBox1.ImageAlignment = DevExpress.XtraPrinting.ImageAlignment.TopRight
        Me.XrPictureBox1.LocationFloat = New DevExpress.Utils.PointFloat(1000.0!, 0.0!)
        Me.XrPictureBox1.Name = "XrPictureBox1"
        Me.XrPictureBox1.SizeF = New System.Drawing.SizeF(25.0!, 325.0!)
        Me.XrPictureBox1.Sizing = DevExpress.XtraPrinting.ImageSizeMode.ZoomImage
        '
        'xPicLogo
        '
        Me.xPicLogo.Dpi = 254.0!
        Me.xPicLogo.ImageAlignment = DevExpress.XtraPrinting.ImageAlignment.TopRight
        Me.xPicLogo.LocationFloat = New DevExpress.Utils.PointFloat(1025.0!, 0.0!)
        Me.xPicLogo.Name = "xPicLogo"
        Me.xPicLogo.SizeF = New System.Drawing.SizeF(725.0!, 325.0!)
        Me.xPicLogo.Sizing = DevExpress.XtraPrinting.ImageSizeMode.ZoomImage
        '
        'xTblMaticniPodaci
        '
        Me.xTblMaticniPodaci.Dpi = 254.0!
        Me.xTblMaticniPodaci.Font = New DevExpress.Drawing.DXFont("Calibri", 18.0!)
        Me.xTblMaticniPodaci.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.xTblMaticniPodaci.Name = "xTblMaticniPodaci"
        Me.xTblMaticniPodaci.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow3, Me.XrTableRow28, Me.XrTableRow29, Me.XrTableRow30})
        Me.xTblMaticniPodaci.SizeF = New System.Drawing.SizeF(1000.0!, 325.0!)
        Me.xTblMaticniPodaci.StylePriority.UseFont = False
        '
        'XrTableRow3
        '
        Me.XrTableRow3.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell60})
        Me.XrTableRow3.Dpi = 254.0!
        Me.XrTableRow3.Name = "XrTableRow3"
        Me.XrTableRow3.Weight = 0.17473887832354779R
        '
        'XrTableCell60
        '
        Me.XrTableCell60.Dpi = 254.0!
        Me.XrTableCell60.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "?Naziv")})
        Me.XrTableCell60.Font = New DevExpress.Drawing.DXFont("Calibri", 18.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.XrTableCell60.Name = "XrTableCell60"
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
        Me.XrTableRow28.Weight = 0.1310541720741752R
        '
        'XrTableCell68
        '
        Me.XrTableCell68.Dpi = 254.0!
        Me.XrTableCell68.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "?Adresa")})
        Me.XrTableCell68.Font = New DevExpress.Drawing.DXFont("Calibri", 16.0!)
        Me.XrTableCell68.Name = "XrTableCell68"
        Me.XrTableCell68.StylePriority.UseFont = False
        Me.XrTableCell68.Text = "XrTableCell68"
        Me.XrTableCell68.Weight = 0.14440022740193292R
        '
        'Adresa
        '
        Me.Adresa.Description = "Adresa"
        Me.Adresa.Name = "Adresa"
        Me.Adresa.Visible = False
        '
        'XrTableRow29
        '
        Me.XrTableRow29.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell73})
        Me.XrTableRow29.Dpi = 254.0!
        Me.XrTableRow29.Name = "XrTableRow29"
        Me.XrTableRow29.Weight = 0.1310541720741752R
        '
        'XrTableCell73
        '
        Me.XrTableCell73.Dpi = 254.0!
        Me.XrTableCell73.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "?Grad")})
        Me.XrTableCell73.Font = New DevExpress.Drawing.DXFont("Calibri", 16.0!)
        Me.XrTableCell73.Name = "XrTableCell73"
        Me.XrTableCell73.StylePriority.UseFont = False
        Me.XrTableCell73.Text = "XrTableCell73"
        Me.XrTableCell73.Weight = 0.14440022740193292R
        '
        'Grad
        '
        Me.Grad.Description = "Grad"
        Me.Grad.Name = "Grad"
        Me.Grad.Visible = False
        '
        'XrTableRow30
        '
        Me.XrTableRow30.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell74})
        Me.XrTableRow30.Dpi = 254.0!
        Me.XrTableRow30.Name = "XrTableRow30"
        Me.XrTableRow30.Weight = 0.1310541720741752R
        '
        'XrTableCell74
        '
        Me.XrTableCell74.Dpi = 254.0!
        Me.XrTableCell74.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "?Telefon")})
        Me.XrTableCell74.Font = New DevExpress.Drawing.DXFont("Calibri", 16.0!)
        Me.XrTableCell74.Name = "XrTableCell74"
        Me.XrTableCell74.StylePriority.UseFont = False
        Me.XrTableCell74.Text = "XrTableCell74"
        Me.XrTableCell74.Weight = 0.14440022740193292R
        '
        'Telefon
        '
        Me.Telefon.Description = "Telefon"
        Me.Telefon.Name = "Telefon"
        Me.Telefon.Visible = False
        '
        'XrTable2
        '
        Me.XrTable2.Dpi = 254.0!
        Me.XrTable2.Font = New DevExpress.Drawing.DXFont("Calibri", 11.0!)
        Me.XrTable2.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrTable2.Name = "XrTable2"
        Me.XrTable2.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow2})
        Me.XrTable2.SizeF = New System.Drawing.SizeF(1750.0!, 74.99995!)
        Me.XrTable2.StylePriority.UseFont = False
        Me.XrTable2.StylePriority.UseTextAlignment = False
        Me.XrTable2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrTableRow2
        '
        Me.XrTableRow2.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell30, Me.XrTableCell31, Me.XrTableCell32, Me.XrTableCell33, Me.XrTableCell34, Me.XrTableCell35, Me.XrTableCell37})
        Me.XrTableRow2.Dpi = 254.0!
        Me.XrTableRow2.Name = "XrTableRow2"
        Me.XrTableRow2.Weight = 0.5679012345679012R
        '
        'XrTableCell30
        '
        Me.XrTableCell30.Dpi = 254.0!
        Me.XrTableCell30.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[ID]")})
        Me.XrTableCell30.Name = "XrTableCell30"
        Me.XrTableCell30.Text = "XrTableCell30"
        Me.XrTableCell30.Weight = 0.074705901243064281R
        '
        'XrTableCell31
        '
        Me.XrTableCell31.Dpi = 254.0!
        Me.XrTableCell31.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[DatumIVreme]")})
        Me.XrTableCell31.Name = "XrTableCell31"
        Me.XrTableCell31.Text = "XrTableCell31"
        CType(Me.XrTableCell31, DevExpress.XtraReports.UI.XRLabel).TextFormatString = "{0:d.M.yyyy. HH:mm}"
        Me.XrTableCell31.Weight = 0.16435294469394177R
        '
        'XrTableCell32
        '
        Me.XrTableCell32.Dpi = 254.0!
        Me.XrTableCell32.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Vozac]")})
        Me.XrTableCell32.Name = "XrTableCell32"
        Me.XrTableCell32.Text = "XrTableCell32"
        Me.XrTableCell32.Weight = 0.29882350075088831R
        '
        'XrTableCell33
        '
        Me.XrTableCell33.Dpi = 254.0!
        Me.XrTableCell33.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[RegistarskaOznaka]")})
        Me.XrTableCell33.Name = "XrTableCell33"
        Me.XrTableCell33.Text = "XrTableCell33"
        Me.XrTableCell33.Weight = 0.13447059839687758R
        '
        'XrTableCell34
        '
        Me.XrTableCell34.Dpi = 254.0!
        Me.XrTableCell34.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[TipNaziv]")})
        Me.XrTableCell34.Name = "XrTableCell34"
        Me.XrTableCell34.Text = "XrTableCell34"
        Me.XrTableCell34.Weight = 0.13447051632254967R
        '
        'XrTableCell35
        '
        Me.XrTableCell35.Dpi = 254.0!
        Me.XrTableCell35.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[cIzmerenoKgIliTone]")})
        Me.XrTableCell35.Name = "XrTableCell35"
        Me.XrTableCell35.StylePriority.UseTextAlignment = False
        Me.XrTableCell35.Text = "XrTableCell35"
        Me.XrTableCell35.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrTableCell35.Weight = 0.11952940472976349R
        '
        'XrTableCell37
        '
        Me.XrTableCell37.Dpi = 254.0!
        Me.XrTableCell37.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[cNetoKgIliTone]")})
        Me.XrTableCell37.Name = "XrTableCell37"
        Me.XrTableCell37.StylePriority.UseTextAlignment = False
        Me.XrTableCell37.Text = "XrTableCell37"
        Me.XrTableCell37.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrTableCell37.Weight = 0.11952948680409141R
        '
        'DetailReport
        '
        Me.DetailReport.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail1, Me.ReportHeader1, Me.ReportFooter})
        Me.DetailReport.DataMember = "tDetalji"
        Me.DetailReport.Dpi = 254.0!
        Me.DetailReport.Level = 0
        Me.DetailReport.Name = "DetailReport"
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrTable2})
        Me.Detail1.Dpi = 254.0!
        Me.Detail1.HeightF = 74.99995!
        Me.Detail1.Name = "Detail1"
        '
        'ReportHeader1
        '
        Me.ReportHeader1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrTable5})
        Me.ReportHeader1.Dpi = 254.0!
        Me.ReportHeader1.HeightF = 100.0!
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
        Me.XrTable5.SizeF = New System.Drawing.SizeF(1750.0!, 100.0!)
        Me.XrTable5.StylePriority.UseBackColor = False
        Me.XrTable5.StylePriority.UseFont = False
        Me.XrTable5.StylePriority.UseForeColor = False
        Me.XrTable5.StylePriority.UseTextAlignment = False
        Me.XrTable5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'XrTableRow20
        '
        Me.XrTableRow20.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell2, Me.XrTableCell9, Me.XrTableCell10, Me.XrTableCell11, Me.XrTableCell12, Me.XrTableCell13, Me.XrTableCell14})
        Me.XrTableRow20.Dpi = 254.0!
        Me.XrTableRow20.Name = "XrTableRow20"
        Me.XrTableRow20.StylePriority.UseTextAlignment = False
        Me.XrTableRow20.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.XrTableRow20.Weight = 0.71546553549352466R
        '
        'XrTableCell2
        '
        Me.XrTableCell2.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrTableCell2.Dpi = 254.0!
        Me.XrTableCell2.Name = "XrTableCell2"
        Me.XrTableCell2.StylePriority.UseBorders = False
        Me.XrTableCell2.Tag = "145"
        Me.XrTableCell2.Text = "BR"
        Me.XrTableCell2.Weight = 0.04363331771107721R
        '
        'XrTableCell9
        '
        Me.XrTableCell9.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrTableCell9.Dpi = 254.0!
        Me.XrTableCell9.Name = "XrTableCell9"
        Me.XrTableCell9.StylePriority.UseBorders = False
        Me.XrTableCell9.Tag = "104"
        Me.XrTableCell9.Text = "Datum i vreme"
        Me.XrTableCell9.Weight = 0.095993306573414615R
        '
        'XrTableCell10
        '
        Me.XrTableCell10.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrTableCell10.Dpi = 254.0!
        Me.XrTableCell10.Name = "XrTableCell10"
        Me.XrTableCell10.StylePriority.UseBorders = False
        Me.XrTableCell10.Tag = "102"
        Me.XrTableCell10.Text = "Vozač"
        Me.XrTableCell10.Weight = 0.17453322595094471R
        '
        'XrTableCell11
        '
        Me.XrTableCell11.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrTableCell11.Dpi = 254.0!
        Me.XrTableCell11.Name = "XrTableCell11"
        Me.XrTableCell11.StylePriority.UseBorders = False
        Me.XrTableCell11.Tag = "163"
        Me.XrTableCell11.Text = "Registracija"
        Me.XrTableCell11.Weight = 0.078539888180446548R
        '
        'XrTableCell12
        '
        Me.XrTableCell12.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrTableCell12.Dpi = 254.0!
        Me.XrTableCell12.Name = "XrTableCell12"
        Me.XrTableCell12.StylePriority.UseBorders = False
        Me.XrTableCell12.Tag = "90"
        Me.XrTableCell12.Text = "Tip merenja"
        Me.XrTableCell12.Weight = 0.078539952096422593R
        '
        'XrTableCell13
        '
        Me.XrTableCell13.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrTableCell13.Dpi = 254.0!
        Me.XrTableCell13.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[cLblIzmereno]")})
        Me.XrTableCell13.Name = "XrTableCell13"
        Me.XrTableCell13.StylePriority.UseBorders = False
        Me.XrTableCell13.Tag = "105"
        Me.XrTableCell13.Text = "Izmereno"
        Me.XrTableCell13.Weight = 0.069813290836920562R
        '
        'XrTableCell14
        '
        Me.XrTableCell14.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrTableCell14.Dpi = 254.0!
        Me.XrTableCell14.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[cLblNeto]")})
        Me.XrTableCell14.Name = "XrTableCell14"
        Me.XrTableCell14.StylePriority.UseBorders = False
        Me.XrTableCell14.Text = "Neto"
        Me.XrTableCell14.Weight = 0.069813349426565268R
        '
        'ReportFooter
        '
        Me.ReportFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrTable1})
        Me.ReportFooter.Dpi = 254.0!
        Me.ReportFooter.HeightF = 74.99995!
        Me.ReportFooter.Name = "ReportFooter"
        '
        'XrTable1
        '
        Me.XrTable1.Dpi = 254.0!
        Me.XrTable1.Font = New DevExpress.Drawing.DXFont("Calibri", 11.0!)
        Me.XrTable1.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrTable1.Name = "XrTable1"
        Me.XrTable1.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow7})
        Me.XrTable1.SizeF = New System.Drawing.SizeF(1750.0!, 74.99995!)
        Me.XrTable1.StylePriority.UseFont = False
        Me.XrTable1.StylePriority.UseTextAlignment = False
        Me.XrTable1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrTableRow7
        '
        Me.XrTableRow7.Borders = DevExpress.XtraPrinting.BorderSide.Top
        Me.XrTableRow7.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell19, Me.XrTableCell20, Me.XrTableCell21})
        Me.XrTableRow7.Dpi = 254.0!
        Me.XrTableRow7.Name = "XrTableRow7"
        Me.XrTableRow7.StylePriority.UseBorders = False
        Me.XrTableRow7.Weight = 0.5679012345679012R
        '
        'XrTableCell19
        '
        Me.XrTableCell19.Dpi = 254.0!
        Me.XrTableCell19.Name = "XrTableCell19"
        Me.XrTableCell19.StylePriority.UseTextAlignment = False
        Me.XrTableCell19.Text = "UKUPNO:"
        Me.XrTableCell19.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrTableCell19.Weight = 0.80682345775957335R
        '
        'XrTableCell20
        '
        Me.XrTableCell20.Dpi = 254.0!
        Me.XrTableCell20.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "sumSum([cIzmerenoKgIliTone])")})
        Me.XrTableCell20.Name = "XrTableCell20"
        Me.XrTableCell20.StylePriority.UseTextAlignment = False
        XrSummary1.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.XrTableCell20.Summary = XrSummary1
        Me.XrTableCell20.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrTableCell20.Weight = 0.11952940472976349R
        '
        'XrTableCell21
        '
        Me.XrTableCell21.Dpi = 254.0!
        Me.XrTableCell21.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "sumSum([cNetoKgIliTone])")})
        Me.XrTableCell21.Name = "XrTableCell21"
        Me.XrTableCell21.StylePriority.UseTextAlignment = False
        XrSummary2.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.XrTableCell21.Summary = XrSummary2
        Me.XrTableCell21.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrTableCell21.Weight = 0.11952948680409141R
        '
        'Tone
        '
        Me.Tone.Description = "Tone"
        Me.Tone.Name = "Tone"
        Me.Tone.Type = GetType(Boolean)
        Me.Tone.ValueInfo = "False"
        Me.Tone.Visible = False
        '
        'cNetoKgIliTone
        '
        Me.cNetoKgIliTone.DataMember = "tDetalji"
        Me.cNetoKgIliTone.Expression = "IIF([Parameters.Tone]=0,[Neto],[Neto]/1000)"
        Me.cNetoKgIliTone.Name = "cNetoKgIliTone"
        '
        'cIzmerenoKgIliTone
        '
        Me.cIzmerenoKgIliTone.DataMember = "tDetalji"
        Me.cIzmerenoKgIliTone.Expression = "IIF([Parameters.Tone]=0,[Izmereno],[Izmereno]/1000)"
        Me.cIzmerenoKgIliTone.Name = "cIzmerenoKgIliTone"
        '
        'cLblNeto
        '
        Me.cLblNeto.DataMember = "tDetalji"
        Me.cLblNeto.Expression = "IIF([Parameters.Tone]=0,'Neto (Kg)','Neto (t)')"
        Me.cLblNeto.Name = "cLblNeto"
        '
        'cLblIzmereno
        '
        Me.cLblIzmereno.DataMember = "tDetalji"
        Me.cLblIzmereno.Expression = "IIF([Parameters.Tone]=0,'Izmereno (Kg)','Izmereno (t)')"
        Me.cLblIzmereno.Name = "cLblIzmereno"
        '
        'xRepPregledMerenja
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.TopMargin, Me.BottomMargin, Me.ReportHeader, Me.DetailReport})
        Me.CalculatedFields.AddRange(New DevExpress.XtraReports.UI.CalculatedField() {Me.cNetoKgIliTone, Me.cIzmerenoKgIliTone, Me.cLblNeto, Me.cLblIzmereno})
        Me.DataSourceSchema = resources.GetString("$this.DataSourceSchema")
        Me.Dpi = 254.0!
        Me.Font = New DevExpress.Drawing.DXFont("Calibri", 9.75!)
        Me.Margins = New DevExpress.Drawing.DXMargins(200.0!, 150.0!, 200.0!, 200.0!)
        Me.PageHeight = 2970
        Me.PageWidth = 2100
        Me.PaperKind = DevExpress.Drawing.Printing.DXPaperKind.A4
        Me.Parameters.AddRange(New DevExpress.XtraReports.Parameters.Parameter() {Me.Adresa, Me.Grad, Me.Naziv, Me.Telefon, Me.Tone})
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.SnapGridSize = 25.0!
        Me.SnappingMode = DevExpress.XtraReports.UI.SnappingMode.SnapToGrid
        Me.Version = "18.2"
        CType(Me.XrTable6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTable4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTable3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xTblMaticniPodaci, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTable2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTable5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTable1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents XrTable2 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow2 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell30 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell31 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell32 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell33 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell34 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell35 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell37 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents DetailReport As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail1 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents xTblMaticniPodaci As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow3 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell60 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow28 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell68 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow29 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell73 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow30 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell74 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xPicLogo As DevExpress.XtraReports.UI.XRPictureBox
    Friend WithEvents XrPictureBox1 As DevExpress.XtraReports.UI.XRPictureBox
    Friend WithEvents XrTable3 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow31 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell75 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow4 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell8 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ReportHeader1 As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents XrTable5 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow20 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell9 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell10 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell11 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell12 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell13 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell14 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents XrTable1 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow7 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell19 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell20 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell21 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Adresa As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents Grad As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents Naziv As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents Telefon As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents XrTable6 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow6 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents xLblOd As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow8 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents xCellOd As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow9 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents xLblDo As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow10 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents xCellDo As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable4 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow13 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents xLblUslov As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow14 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents xCellUslov As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Tone As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents cNetoKgIliTone As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents cIzmerenoKgIliTone As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents cLblNeto As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents cLblIzmereno As DevExpress.XtraReports.UI.CalculatedField
End Class
