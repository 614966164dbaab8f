' Lays out and totals a weighing slip report: it applies the language, arranges the header, hides
' fields with no data and works out the net weight total. The report's BeforePrint handler sets up
' the header once. The Detail band's handler then sets field visibility for each record, and the
' DetailReport band hides the packaging fields. The net cell's custom summary adds up values in
' SummaryRowChanged, storing them in class fields (sngNeto, sngSumPrvoMerenje,
' sngSumDrugoMerenje). SummaryGetResult and the ReportFooter handler then read those fields, so
' they depend on the summary rows having been processed first.
Partial Public Class xRepMerenje_170x127_
    Inherits DevExpress.XtraReports.UI.XtraReport

    ''' <summary>
    ''' When PraznoZaglavlje is set, the company table and logo are hidden and nothing else here
    ''' runs, so the manual-entry text keeps its designer value. Otherwise, LogoLevo places the logo
    ''' at x=760 and the table at x=1020, 260 units to its right.
    ''' </summary>
    Private Sub xRepMerenje_170x127__BeforePrint(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.BeforePrint
        PrimeniJezik(Me)

        If CBool(Podesavanje("PraznoZaglavlje", True)) = True Then
            xTblMaticniPodaci.Visible = False
            xPicLogo.Visible = False
        Else

            If CBool(Podesavanje("LogoLevo", True)) = True Then
                xPicLogo.LocationF = New System.Drawing.PointF(760, 0)
                xPicLogo.ImageAlignment = DevExpress.XtraPrinting.ImageAlignment.TopLeft
                xTblMaticniPodaci.LocationF = New System.Drawing.PointF(1020, 0)
            End If

            ' The manual-entry notice is filled only when the UpisanoRucno column converts to
            ' True. Phrase 174 replaces the fixed text only when fncPrimenitiLokalizaciju returns
            ' True.
            If CBool(GetCurrentColumnValue("UpisanoRucno")) = True Then
                xCellRucnoMerenje.Text = "RUČNO UPISANO MERENJE"
                If fncPrimenitiLokalizaciju() = True Then
                    xCellRucnoMerenje.Text = fncFrazaPoIdju(174)
                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Each of the four parameter slots is shown only when its ParametarN setting is on and the
    ''' current row's ParametarN column is non-empty. When shown, the label text comes from the
    ''' NazivParametarN setting. In every other case both the label and the cell are hidden.
    ''' </summary>
    Private Sub PodesiPromenljiveParametre()

        If CBool(Podesavanje("Parametar1", True)) = True Then
            If Len(GetCurrentColumnValue("Parametar1").ToString) = 0 Then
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

        If CBool(Podesavanje("Parametar2", True)) = True Then
            If Len(GetCurrentColumnValue("Parametar2").ToString) = 0 Then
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

        If CBool(Podesavanje("Parametar3", True)) = True Then
            If Len(GetCurrentColumnValue("Parametar3").ToString) = 0 Then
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

        If CBool(Podesavanje("Parametar4", True)) = True Then
            If Len(GetCurrentColumnValue("Parametar4").ToString) = 0 Then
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
    ''' Each pair is set visible or hidden in both branches because the same controls are reused for
    ''' every record. Setting only one branch would let one row's hidden state carry over to the
    ''' next row.
    ''' </summary>
    Private Sub IskljuciNepopunjenaPolja()

        If Len(GetCurrentColumnValue("RobaNaziv").ToString) = 0 Then
            xLblRoba.Visible = False
            xCellRoba.Visible = False
        Else
            xLblRoba.Visible = True
            xCellRoba.Visible = True
        End If

        If Len(GetCurrentColumnValue("KomitentNaziv").ToString) = 0 Then
            xLblKomitent1.Visible = False
            xCellKomitent1.Visible = False
        Else
            xLblKomitent1.Visible = True
            xCellKomitent1.Visible = True
        End If

        If Len(GetCurrentColumnValue("KomitentAdresa").ToString) = 0 Then
            xLblKomitent2.Visible = False
            xCellKomitent2.Visible = False
        Else
            xLblKomitent2.Visible = True
            xCellKomitent2.Visible = True
        End If

        If Len(GetCurrentColumnValue("KomitentTelefon").ToString) = 0 Then
            xLblKomitent3.Visible = False
            xCellKomitent3.Visible = False
        Else
            xLblKomitent3.Visible = True
            xCellKomitent3.Visible = True
        End If

        If Len(GetCurrentColumnValue("PrevoznikNaziv").ToString) = 0 Then
            xLblPrevoznik1.Visible = False
            xCellPrevoznik1.Visible = False
        Else
            xLblPrevoznik1.Visible = True
            xCellPrevoznik1.Visible = True
        End If

        If Len(GetCurrentColumnValue("PrevoznikAdresa").ToString) = 0 Then
            xLblPrevoznik2.Visible = False
            xCellPrevoznik2.Visible = False
        Else
            xLblPrevoznik2.Visible = True
            xCellPrevoznik2.Visible = True
        End If

        If Len(GetCurrentColumnValue("PrevoznikTelefon").ToString) = 0 Then
            xLblPrevoznik3.Visible = False
            xCellPrevoznik3.Visible = False
        Else
            xLblPrevoznik3.Visible = True
            xCellPrevoznik3.Visible = True
        End If

        ' A missing tara hides the tara label, unit and cell, and a zero tara hides them too. A
        ' non-zero tara shows them.
        If Len(GetCurrentColumnValue("PoznataTara").ToString) = 0 Then 'ne postoji podatak o TARI
            xLblUpisanaTara.Visible = False
            xLblUpisanaTaraKG.Visible = False
            xCellUpisanaTara.Visible = False
        Else
            ' CSng treats any text that converts to zero, such as "0" or "0.0", as a zero tara.
            If CSng(GetCurrentColumnValue("PoznataTara")) = 0 Then  'poznata tara je 0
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

    ''' <summary>
    ''' Parameter slots and optional fields use separate controls, so the two calls do not affect
    ''' each other's results.
    ''' </summary>
    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Detail.BeforePrint

        Call PodesiPromenljiveParametre()
        Call IskljuciNepopunjenaPolja()

    End Sub

    ''' <summary>
    ''' Packaging is read from the DetailReport row. If it is empty or converts to zero, all four
    ''' packaging controls are hidden. For example, a value of "0" gives CSng 0 and hides them all.
    ''' </summary>
    Private Sub Detail1_BeforePrint(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Detail1.BeforePrint

        If Len(DetailReport.GetCurrentColumnValue("Ambalaza").ToString) = 0 Then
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
            Else
                xLblAmbalaza.Visible = True
                xLblAmbalazaKG.Visible = True
                xLblAmbalaza1.Visible = True
                xCellAmbalaza.Visible = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Runs for each summary row. sngNeto keeps the Neto value of the last row processed. Bruto,
    ''' packaging and tara are locals that stay 0 when their column is empty. Tara comes from the
    ''' master row, not the detail row.
    ''' </summary>
    Private Sub xCellNeto_SummaryRowChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles xCellNeto.SummaryRowChanged

        ' Len returns an Integer, and VB converts it to a Boolean, so any non-zero length counts
        ' as True.
        If Len(DetailReport.GetCurrentColumnValue("Neto").ToString) Then
            sngNeto = CSng(DetailReport.GetCurrentColumnValue("Neto"))

        End If

        Dim sngBruto As Single
        If Len(DetailReport.GetCurrentColumnValue("Izmereno").ToString) Then
            sngBruto = CSng(DetailReport.GetCurrentColumnValue("Izmereno"))
        End If


        Dim sngAmbalaza As Single
        If Len(DetailReport.GetCurrentColumnValue("Ambalaza").ToString) Then
            sngAmbalaza = CSng(DetailReport.GetCurrentColumnValue("Ambalaza"))
        End If

        Dim sngTara As Single
        If Len(GetCurrentColumnValue("PoznataTara").ToString) Then
            sngTara = CSng(GetCurrentColumnValue("PoznataTara"))
        End If

        ' A row with VrstaMerenja = 2 goes to the first total, and any other value goes to the
        ' second. For example, bruto 12000 with packaging 200 and tara 0 on type 2 gives a first
        ' total of 11800. Bruto 4000 on type 1 then gives a second total of 3800.
        If CInt(DetailReport.GetCurrentColumnValue("VrstaMerenja")) = 2 Then
            sngSumPrvoMerenje += sngBruto - sngAmbalaza - sngTara
        Else
            sngSumDrugoMerenje += sngBruto - sngAmbalaza - sngTara
        End If

    End Sub

    ''' <summary>
    ''' The result is the absolute difference of the two totals, so it does not matter which
    ''' measurement was heavier. With the example totals it is |3800 − 11800| = 8000, and this is
    ''' the same for either TezinaUTonama value.
    ''' </summary>
    Private Sub xCellNeto_SummaryGetResult(ByVal sender As Object, ByVal e As DevExpress.XtraReports.UI.SummaryGetResultEventArgs) Handles xCellNeto.SummaryGetResult

        If CBool(Podesavanje("TezinaUTonama", True)) Then
            e.Result = Math.Abs(sngSumDrugoMerenje - sngSumPrvoMerenje)

        Else
            e.Result = Math.Abs(sngSumDrugoMerenje - sngSumPrvoMerenje)

        End If

        ' Setting Handled makes the report use this e.Result instead of its built-in summary
        ' value.
        e.Handled = True

    End Sub

    ''' <summary>
    ''' The label changes to "BRUTO:" only when the last processed Neto was 0. Otherwise it keeps
    ''' its designer text.
    ''' </summary>
    Private Sub ReportFooter_BeforePrint(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ReportFooter.BeforePrint

        If sngNeto = 0 Then
            xLblNeto.Text = "BRUTO:"
        End If

    End Sub

    ''' <summary>
    ''' The report-level handler applies the language only to Me, so the detail band gets its own
    ''' call.
    ''' </summary>
    Private Sub DetailReport_BeforePrint(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles DetailReport.BeforePrint
        PrimeniJezik(DetailReport)

    End Sub
End Class
