' Drives the print-time behaviour of an A4 measurement report. Before each band prints, it applies
' the language, lays out the header from settings, and hides label/value pairs whose data is empty
' or zero. The main Detail band runs a parameter step and then a blank-field step, and the nested
' Detail1 band does the same for packaging. The net cell's custom summary adds, for each detail
' row, gross minus packaging minus known tare to one of two running totals chosen by measurement
' type, then reports their absolute difference. The footer reads the last net value stored during
' that accumulation to pick its label.
Imports System.ComponentModel
Imports DevExpress.XtraReports.UI

Partial Public Class xRepMerenjeA4
    Inherits DevExpress.XtraReports.UI.XtraReport

    ''' <summary>
    ''' Language is applied to the whole report before any layout. When the empty-header setting is
    ''' on, the manual-entry banner is never set, because that code sits only in the else branch.
    ''' </summary>
    Private Sub xRepMerenjeA4_BeforePrint(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.BeforePrint
        PrimeniJezik(Me)
        If Podesavanje("PraznoZaglavlje", True) Then
            xTblMaticniPodaci.Visible = False
            xPicLogo.Visible = False
        Else
            If Podesavanje("LogoLevo", True) Then
                ' Places the logo at the top-left origin and moves the info table to x = 750 in
                ' report units, to the right of the logo.
                xPicLogo.LocationF = New PointF(0F, 0F)
                xPicLogo.ImageAlignment = DevExpress.XtraPrinting.ImageAlignment.TopLeft
                xTblMaticniPodaci.LocationF = New PointF(750F, 0F)
            End If
            ' The column value is used directly as a Boolean. The fixed text is the default and is
            ' replaced by phrase 174 only when localization is enabled.
            If GetCurrentColumnValue("UpisanoRucno") Then
                xCellRucnoMerenje.Text = "RUČNO UPISANO MERENJE"
                If fncPrimenitiLokalizaciju() = True Then xCellRucnoMerenje.Text = fncFrazaPoIdju(174)
            End If
        End If

    End Sub
    ''' <summary>
    ''' All four parameter slots follow one rule. A slot is hidden when its setting is off or the
    ''' row's value is empty (DBNull also gives an empty string through ToString). Otherwise the
    ''' label takes its caption from the matching NazivParametarN setting and both controls are
    ''' shown. Visibility is set in every branch, so nothing carries over from the previous record.
    ''' </summary>
    Private Sub PodesiPromenljiveParametre()
        If Podesavanje("Parametar1", True) Then
            If Len(GetCurrentColumnValue("Parametar1").ToString()) = 0 Then
                xLblParam1.Visible = False
                xCellParam1.Visible = False
            Else
                xLblParam1.Text = Podesavanje("NazivParametar1", False)
                xLblParam1.Visible = True
                xCellParam1.Visible = True
            End If
        Else
            xLblParam1.Visible = False
            xCellParam1.Visible = False
        End If
        If Podesavanje("Parametar2", True) Then
            If Len(GetCurrentColumnValue("Parametar2").ToString()) = 0 Then
                xLblParam2.Visible = False
                xCellParam2.Visible = False
            Else
                xLblParam2.Text = Podesavanje("NazivParametar2", False)
                xLblParam2.Visible = True
                xCellParam2.Visible = True
            End If
        Else
            xLblParam2.Visible = False
            xCellParam2.Visible = False
        End If
        If Podesavanje("Parametar3", True) Then
            If Len(GetCurrentColumnValue("Parametar3").ToString()) = 0 Then
                xLblParam3.Visible = False
                xCellParam3.Visible = False
            Else
                xLblParam3.Text = Podesavanje("NazivParametar3", False)
                xLblParam3.Visible = True
                xCellParam3.Visible = True
            End If
        Else
            xLblParam3.Visible = False
            xCellParam3.Visible = False
        End If
        If Podesavanje("Parametar4", True) Then
            If Len(GetCurrentColumnValue("Parametar4").ToString()) = 0 Then
                xLblParam4.Visible = False
                xCellParam4.Visible = False
            Else
                xLblParam4.Text = Podesavanje("NazivParametar4", False)
                xLblParam4.Visible = True
                xCellParam4.Visible = True
            End If
        Else
            xLblParam4.Visible = False
            xCellParam4.Visible = False
        End If

    End Sub
    ''' <summary>
    ''' Everything is made visible first because visibility set for one record stays on the controls
    ''' for the next. Each empty column then hides its own label and cell.
    ''' </summary>
    Private Sub IskljuciNepopunjenaPolja()
        xLblRoba.Visible = True
        xCellRoba.Visible = True
        xLblKomitent1.Visible = True
        xCellKomitent1.Visible = True
        xLblKomitent2.Visible = True
        xCellKomitent2.Visible = True
        xLblKomitent3.Visible = True
        xCellKomitent3.Visible = True
        xLblPrevoznik1.Visible = True
        xCellPrevoznik1.Visible = True
        xLblPrevoznik2.Visible = True
        xCellPrevoznik2.Visible = True
        xLblPrevoznik3.Visible = True
        xCellPrevoznik3.Visible = True
        xLblUpisanaTara.Visible = True
        xLblUpisanaTaraKG.Visible = True
        xCellUpisanaTara.Visible = True

        If Len(GetCurrentColumnValue("RobaNaziv").ToString()) = 0 Then
            xLblRoba.Visible = False
            xCellRoba.Visible = False
        End If

        If Len(GetCurrentColumnValue("KomitentNaziv").ToString()) = 0 Then
            xLblKomitent1.Visible = False
            xCellKomitent1.Visible = False
        End If
        If Len(GetCurrentColumnValue("KomitentAdresa").ToString()) = 0 Then
            xLblKomitent2.Visible = False
            xCellKomitent2.Visible = False
        End If
        If Len(GetCurrentColumnValue("KomitentTelefon").ToString()) = 0 Then
            xLblKomitent3.Visible = False
            xCellKomitent3.Visible = False
        End If
        If Len(GetCurrentColumnValue("PrevoznikNaziv").ToString()) = 0 Then
            xLblPrevoznik1.Visible = False
            xCellPrevoznik1.Visible = False
        End If
        If Len(GetCurrentColumnValue("PrevoznikAdresa").ToString()) = 0 Then
            xLblPrevoznik2.Visible = False
            xCellPrevoznik2.Visible = False
        End If
        If Len(GetCurrentColumnValue("PrevoznikTelefon").ToString()) = 0 Then
            xLblPrevoznik3.Visible = False
            xCellPrevoznik3.Visible = False
        End If
        ' Tare is hidden when it is empty or converts to zero. The empty check comes first because
        ' CSng on an empty string throws.
        If Len(GetCurrentColumnValue("PoznataTara").ToString()) = 0 Then
            xLblUpisanaTara.Visible = False
            xLblUpisanaTaraKG.Visible = False
            xCellUpisanaTara.Visible = False
        Else
            If CSng(GetCurrentColumnValue("PoznataTara")) = 0 Then
                xLblUpisanaTara.Visible = False
                xLblUpisanaTaraKG.Visible = False
                xCellUpisanaTara.Visible = False
            End If
        End If

    End Sub
    ''' <summary>
    ''' Runs for each main record. The two steps touch separate controls, so their order does not
    ''' change the result.
    ''' </summary>
    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Detail.BeforePrint
        PodesiPromenljiveParametre()
        IskljuciNepopunjenaPolja()
    End Sub
    ''' <summary>
    ''' Uses the same reset-then-hide pattern, reading packaging from the nested DetailReport's
    ''' current row. For example, a value of 0 hides all four controls, just as an empty value does.
    ''' </summary>
    Private Sub Detail1_BeforePrint(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Detail1.BeforePrint
        xLblAmbalaza.Visible = True
        xLblAmbalaza1.Visible = True
        xLblAmbalazaKG.Visible = True
        xCellAmbalaza.Visible = True
        If Len(DetailReport.GetCurrentColumnValue("Ambalaza").ToString()) = 0 Then
            xLblAmbalaza.Visible = False
            xLblAmbalaza1.Visible = False
            xLblAmbalazaKG.Visible = False
            xCellAmbalaza.Visible = False
        Else
            If CSng(DetailReport.GetCurrentColumnValue("Ambalaza")) = 0 Then
                xLblAmbalaza.Visible = False
                xLblAmbalazaKG.Visible = False
                xLblAmbalaza1.Visible = False
                xCellAmbalaza.Visible = False
            End If
        End If

    End Sub
    ''' <summary>
    ''' Runs for each summarized row. sngNeto keeps the last non-empty Neto. Empty columns leave the
    ''' locals at 0, so they subtract nothing. PoznataTara comes from the main report's row, not the
    ''' detail row. For example, Izmereno 15000, Ambalaza 200 and tara 0 add 14800. That goes to the
    ''' first total when VrstaMerenja is 2 and to the second total otherwise.
    ''' </summary>
    Private Sub xCellNeto_SummaryRowChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles xCellNeto.SummaryRowChanged
        If Len(DetailReport.GetCurrentColumnValue("Neto").ToString()) <> 0 Then sngNeto = DetailReport.GetCurrentColumnValue("Neto")
        Dim sngBruto As Single
        If Len(DetailReport.GetCurrentColumnValue("Izmereno").ToString()) <> 0 Then sngBruto = DetailReport.GetCurrentColumnValue("Izmereno")
        Dim sngAmbalaza As Single
        If Len(DetailReport.GetCurrentColumnValue("Ambalaza").ToString()) <> 0 Then sngAmbalaza = DetailReport.GetCurrentColumnValue("Ambalaza")
        Dim sngTara As Single
        If Len(GetCurrentColumnValue("PoznataTara").ToString()) <> 0 Then sngTara = GetCurrentColumnValue("PoznataTara")
        If CInt(DetailReport.GetCurrentColumnValue("VrstaMerenja")) = 2 Then
            sngSumPrvoMerenje += (sngBruto - sngAmbalaza - sngTara)
        Else
            sngSumDrugoMerenje += (sngBruto - sngAmbalaza - sngTara)
        End If
    End Sub
    ''' <summary>
    ''' The result is the absolute difference of the two totals. For example, a second total of
    ''' 14800 and a first of 5000 give 9800, and swapping them still gives 9800. Setting Handled
    ''' makes the report use this value instead of computing its own summary.
    ''' </summary>
    Private Sub xCellNeto_SummaryGetResult(ByVal sender As Object, ByVal e As DevExpress.XtraReports.UI.SummaryGetResultEventArgs) Handles xCellNeto.SummaryGetResult
        If Podesavanje("TezinaUTonama", True) Then
            e.Result = Math.Abs(sngSumDrugoMerenje - sngSumPrvoMerenje)
        Else
            e.Result = Math.Abs(sngSumDrugoMerenje - sngSumPrvoMerenje)
        End If

        e.Handled = True

    End Sub

    ''' <summary>
    ''' sngNeto changes only when a Neto value is present, so the label switches to BRUTO when the
    ''' last stored Neto is zero.
    ''' </summary>
    Private Sub ReportFooter_BeforePrint(ByVal sender As Object, ByVal e As CancelEventArgs) Handles ReportFooter.BeforePrint
        If sngNeto = 0 Then xLblNeto.Text = "BRUTO:"
    End Sub

    ''' <summary>
    ''' The nested report's controls get the language applied here, separately from the main
    ''' report's handler.
    ''' </summary>
    Private Sub DetailReport_BeforePrint(sender As Object, e As CancelEventArgs) Handles DetailReport.BeforePrint
        PrimeniJezik(DetailReport)
    End Sub
End Class
