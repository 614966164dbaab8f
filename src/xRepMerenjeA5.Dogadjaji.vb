' Event handlers that lay out and total a weighing report as it prints. The report's BeforePrint
' applies the language and arranges the header from settings. Each main Detail row hides parameter
' and data rows that are turned off or empty, and each DetailReport row hides its packaging line
' when there is no packaging weight. The xCellNeto custom summary adds each detail row into
' class-level sums, which SummaryGetResult combines into one total. sngNeto, set during the
' summary, is read later by the report footer.
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports System.ComponentModel

Partial Public Class xRepMerenjeA5
    Inherits DevExpress.XtraReports.UI.XtraReport

    Private Sub xRepMerenjeA5_BeforePrint(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.BeforePrint

        ' Runs before any visibility or text change below, so the localized texts are in place
        ' first.
        PristupBazi.PrimeniJezik(Me)

        ' With an empty header, the logo and company table are hidden, and the manual-entry
        ' caption below is never set.
        If PristupBazi.Podesavanje("PraznoZaglavlje", True) = True Then
            xTblMaticniPodaci.Visible = False
            xPicLogo.Visible = False
        Else

            If PristupBazi.Podesavanje("LogoLevo", True) = True Then
                ' Places the logo at x 860 and the company table at x 1280, both on the top edge,
                ' with the picture drawn from its top-left corner.
                xPicLogo.LocationF = New PointF(860, 0)
                xPicLogo.ImageAlignment = ImageAlignment.TopLeft
                xTblMaticniPodaci.LocationF = New PointF(1280, 0)
            End If

            ' The column value is used directly as the condition, so it must convert to Boolean.
            If Me.GetCurrentColumnValue("UpisanoRucno") Then
                xCellRucnoMerenje.Text = "RUČNO UPISANO MERENJE"
                ' The fixed caption is the default and is replaced by phrase 174 only when
                ' localization is on.
                If PristupBazi.fncPrimenitiLokalizaciju Then
                    xCellRucnoMerenje.Text = PristupBazi.fncFrazaPoIdju(174)
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Handles four numbered parameters the same way. A parameter shows only when its setting is on
    ''' and the current row's value is not empty. Its label text then comes from the matching
    ''' NazivParametarN setting. In every other case both label and cell are hidden, which resets a
    ''' row shown for an earlier record.
    ''' </summary>
    Private Sub PodesiPromenljiveParametre()

        'PARAMETRI
        If PristupBazi.Podesavanje("Parametar1", True) = True Then
            ' A DBNull value gives an empty string from ToString, so missing data counts as empty
            ' here.
            If Len(Me.GetCurrentColumnValue("Parametar1").ToString) = 0 Then
                xLblParam1.Visible = False
                xCellParam1.Visible = False
            Else
                xLblParam1.Text = PristupBazi.Podesavanje("NazivParametar1", False)
                xLblParam1.Visible = True
                xCellParam1.Visible = True
            End If
        Else
            xLblParam1.Visible = False
            xCellParam1.Visible = False
        End If

        If PristupBazi.Podesavanje("Parametar2", True) = True Then
            If Len(Me.GetCurrentColumnValue("Parametar2").ToString) = 0 Then
                xLblParam2.Visible = False
                xCellParam2.Visible = False
            Else
                xLblParam2.Text = PristupBazi.Podesavanje("NazivParametar2", False)
                xLblParam2.Visible = True
                xCellParam2.Visible = True
            End If
        Else
            xLblParam2.Visible = False
            xCellParam2.Visible = False
        End If

        If PristupBazi.Podesavanje("Parametar3", True) = True Then
            If Len(Me.GetCurrentColumnValue("Parametar3").ToString) = 0 Then
                xLblParam3.Visible = False
                xCellParam3.Visible = False
            Else
                xLblParam3.Text = PristupBazi.Podesavanje("NazivParametar3", False)
                xLblParam3.Visible = True
                xCellParam3.Visible = True
            End If
        Else
            xLblParam3.Visible = False
            xCellParam3.Visible = False
        End If

        If PristupBazi.Podesavanje("Parametar4", True) = True Then
            If Len(Me.GetCurrentColumnValue("Parametar4").ToString) = 0 Then
                xLblParam4.Visible = False
                xCellParam4.Visible = False
            Else
                xLblParam4.Text = PristupBazi.Podesavanje("NazivParametar4", False)
                xLblParam4.Visible = True
                xCellParam4.Visible = True
            End If
        Else
            xLblParam4.Visible = False
            xCellParam4.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Each label/cell pair is set visible or hidden on every row. Without the explicit True
    ''' branches, a pair hidden for one record would stay hidden for the next.
    ''' </summary>
    Private Sub IskljuciNepopunjenaPolja()

        'PODACI O ROBI/PARTNERIMA
        If Len(Me.GetCurrentColumnValue("RobaNaziv").ToString) = 0 Then
            xLblRoba.Visible = False
            xCellRoba.Visible = False
        Else
            xLblRoba.Visible = True
            xCellRoba.Visible = True
        End If
        If Len(Me.GetCurrentColumnValue("KomitentNaziv").ToString) = 0 Then
            xLblKomitent1.Visible = False
            xCellKomitent1.Visible = False
        Else
            xLblKomitent1.Visible = True
            xCellKomitent1.Visible = True
        End If
        If Len(Me.GetCurrentColumnValue("KomitentAdresa").ToString) = 0 Then
            xLblKomitent2.Visible = False
            xCellKomitent2.Visible = False
        Else
            xLblKomitent2.Visible = True
            xCellKomitent2.Visible = True
        End If
        If Len(Me.GetCurrentColumnValue("KomitentTelefon").ToString) = 0 Then
            xLblKomitent3.Visible = False
            xCellKomitent3.Visible = False
        Else
            xLblKomitent3.Visible = True
            xCellKomitent3.Visible = True
        End If
        If Len(Me.GetCurrentColumnValue("PrevoznikNaziv").ToString) = 0 Then
            xLblPrevoznik1.Visible = False
            xCellPrevoznik1.Visible = False
        Else
            xLblPrevoznik1.Visible = True
            xCellPrevoznik1.Visible = True
        End If
        If Len(Me.GetCurrentColumnValue("PrevoznikAdresa").ToString) = 0 Then
            xLblPrevoznik2.Visible = False
            xCellPrevoznik2.Visible = False
        Else
            xLblPrevoznik2.Visible = True
            xCellPrevoznik2.Visible = True
        End If
        If Len(Me.GetCurrentColumnValue("PrevoznikTelefon").ToString) = 0 Then
            xLblPrevoznik3.Visible = False
            xCellPrevoznik3.Visible = False
        Else
            xLblPrevoznik3.Visible = True
            xCellPrevoznik3.Visible = True
        End If
        If Len(Me.GetCurrentColumnValue("PoznataTara").ToString) = 0 Then
            xLblUpisanaTara.Visible = False
            xLblUpisanaTaraKG.Visible = False
            xCellUpisanaTara.Visible = False
        Else
            ' A stored tare of zero is hidden like a missing one. For example, "0" passes the
            ' length test but CSng gives 0, so all three controls are hidden.
            If CSng(Me.GetCurrentColumnValue("PoznataTara")) = 0 Then
                xLblUpisanaTara.Visible = False
                xLblUpisanaTaraKG.Visible = False
                xCellUpisanaTara.Visible = False
            Else
                xLblUpisanaTara.Visible = True
                xLblUpisanaTaraKG.Visible = True
                xCellUpisanaTara.Visible = True
            End If
        End If

    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Detail.BeforePrint

        ' Called once per main Detail row, so visibility follows the values of the current record.
        PodesiPromenljiveParametre()
        IskljuciNepopunjenaPolja()

    End Sub

    Private Sub Detail1_BeforePrint(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Detail1.BeforePrint

        'AMBALAZA
        If Len(DetailReport.GetCurrentColumnValue("Ambalaza").ToString) = 0 Then
            xLblAmbalaza.Visible = False
            xLblAmbalaza1.Visible = False
            xLblAmbalazaKG.Visible = False
            xCellAmbalaza.Visible = False
        Else
            ' A packaging weight of exactly zero hides the same four controls as an empty value.
            If CSng(DetailReport.GetCurrentColumnValue("Ambalaza")) = 0 Then
                xLblAmbalaza.Visible = False
                xLblAmbalazaKG.Visible = False
                xLblAmbalaza1.Visible = False
                xCellAmbalaza.Visible = False
            Else
                xLblAmbalaza.Visible = True
                xLblAmbalazaKG.Visible = True
                xLblAmbalaza1.Visible = True
                xCellAmbalaza.Visible = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Runs once per detail row counted by the summary. Empty columns leave the locals at 0, so
    ''' they subtract nothing.
    ''' </summary>
    Private Sub xCellNeto_SummaryRowChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles xCellNeto.SummaryRowChanged

        If Len(DetailReport.GetCurrentColumnValue("Neto").ToString) <> 0 Then
            ' sngNeto changes only when Neto has a value. After the last row it holds the last
            ' non-empty Neto, which the footer checks.
            sngNeto = DetailReport.GetCurrentColumnValue("Neto")
        End If
        Dim sngIzmereno As Single
        If Len(DetailReport.GetCurrentColumnValue("Izmereno").ToString) <> 0 Then
            sngIzmereno = DetailReport.GetCurrentColumnValue("Izmereno")
        End If
        Dim sngAmbalaza As Single
        If Len(DetailReport.GetCurrentColumnValue("Ambalaza").ToString) <> 0 Then
            sngAmbalaza = DetailReport.GetCurrentColumnValue("Ambalaza")
        End If
        Dim sngPoznataTara As Single
        ' Tare comes from the main report's current record and is subtracted from every detail
        ' row.
        If Len(GetCurrentColumnValue("PoznataTara").ToString) <> 0 Then
            sngPoznataTara = GetCurrentColumnValue("PoznataTara")
        End If

        ' Type 2 goes into the first sum and any other type into the second. Example: type 2 with
        ' 12000 measured, 200 packaging and 0 tare adds 11800 to sngSumPrvoMerenje. A type 1 row
        ' with 4000 measured adds 4000 to sngSumDrugoMerenje.
        If CInt(DetailReport.GetCurrentColumnValue("VrstaMerenja")) = 2 Then
            sngSumPrvoMerenje += (sngIzmereno - sngAmbalaza - sngPoznataTara)
        Else
            'drugo merenje
            sngSumDrugoMerenje += (sngIzmereno - sngAmbalaza - sngPoznataTara)
        End If

    End Sub

    Private Sub xCellNeto_SummaryGetResult(ByVal sender As System.Object, ByVal e As DevExpress.XtraReports.UI.SummaryGetResultEventArgs) Handles xCellNeto.SummaryGetResult

        If PristupBazi.Podesavanje("TezinaUTonama", True) = True Then
            ' Uses the absolute difference, so the result does not depend on which sum is larger.
            ' With the example sums this gives |4000 - 11800| = 7800.
            e.Result = Math.Abs(sngSumDrugoMerenje - sngSumPrvoMerenje)
        Else
            e.Result = Math.Abs(sngSumDrugoMerenje - sngSumPrvoMerenje)
        End If

        ' Marks the result as supplied here, so the cell shows e.Result.
        e.Handled = True

    End Sub

    Private Sub ReportFooter_BeforePrint(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ReportFooter.BeforePrint

        ' Depends on sngNeto having been set by the summary handler while the detail rows printed.
        ' If it is still zero, the total is labelled as gross.
        If sngNeto = 0 Then
            xLblNeto.Text = "BRUTO:"
        End If

    End Sub

    Private Sub DetailReport_BeforePrint(sender As Object, e As CancelEventArgs) Handles DetailReport.BeforePrint

        ' Localizes the detail report's controls before it prints.
        PristupBazi.PrimeniJezik(Me.DetailReport)

    End Sub

End Class
