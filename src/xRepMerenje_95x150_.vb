''' <summary>
''' Prints a single weighing record. It has a header band with company data, logo and the current
''' record's fields, a nested detail report listing the individual measurements, and a footer
''' showing the net weight. The header layout and which fields appear depend on settings read
''' through PristupBazi.Podesavanje and on whether each column value is empty. As each detail row
''' feeds the xCellNeto summary, the measured weight minus packaging and tare is added to one of two
''' running sums, chosen by VrstaMerenja. The printed net is the absolute difference of those sums.
''' The class fields carry these totals and the last Neto value across rows, so the footer can
''' relabel the net line as "BRUTO:".
''' </summary>
Public Class xRepMerenje_95x150_

    ''' <summary>
    ''' Running total of adjusted weights for detail rows whose VrstaMerenja is 2.
    ''' </summary>
    Dim sngSumPrvoMerenje As Single
    ''' <summary>
    ''' Running total of adjusted weights for every detail row whose VrstaMerenja is not 2.
    ''' </summary>
    Dim sngSumDrugoMerenje As Single
    ''' <summary>
    ''' Last non-empty Neto read from a detail row; stays 0 when no row supplies one and is later
    ''' read by the footer.
    ''' </summary>
    Dim sngNeto As Single

    ''' <summary>
    ''' The language is applied before any text is set, so the manual-entry text below is written
    ''' afterwards. When PraznoZaglavlje is on, the logo and master data are hidden and the
    ''' manual-entry marker is skipped entirely.
    ''' </summary>
    Private Sub xRepMerenje_95x150__BeforePrint(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.BeforePrint

        ' *******************************************************************************************
        ' Inicijalizacija prevoda na stampi
        PristupBazi.PrimeniJezik(Me)
        '******************************************************

        If CBool(PristupBazi.Podesavanje("PraznoZaglavlje", True)) Then
            xTblMaticniPodaci.Visible = False
            Me.xPicLogo.Visible = False
        Else
            If CBool(PristupBazi.Podesavanje("LogoLevo", True)) Then
                ' Logo pinned at the origin; master data and title move to x=260 so they sit
                ' beside it, with the title at y=120 under the master data.
                Me.xPicLogo.LocationF = New System.Drawing.PointF(0, 0)
                Me.xPicLogo.ImageAlignment = DevExpress.XtraPrinting.ImageAlignment.TopLeft
                Me.xTblMaticniPodaci.LocationF = New System.Drawing.PointF(260, 0)
                Me.xTblNaslov.LocationF = New System.Drawing.PointF(260, 120)
            End If

            ' The manual-entry marker is read from the current master row, and only when the
            ' header is not blank.
            If CBool(Me.GetCurrentColumnValue("UpisanoRucno")) Then
                Me.xCellRucnoMerenje.Text = "RUČNO UPISANO MERENJE"
                ' **************************************************************************
                ' Prevodjenje
                If PristupBazi.fncPrimenitiLokalizaciju() Then
                    ' With localization on, phrase 174 replaces the Serbian text set just above.
                    Me.xCellRucnoMerenje.Text = PristupBazi.fncFrazaPoIdju(174)
                End If
                ' **************************************************************************

            End If
        End If

    End Sub

    ''' <summary>
    ''' Each of the four parameter label/cell pairs is shown only when its ParametarN setting is on
    ''' and the row's column is non-empty, with the label taken from NazivParametarN. Every branch
    ''' sets Visible explicitly, so the outcome does not depend on earlier state.
    ''' </summary>
    Private Sub PodesiPromenljiveParametre()
        If CBool(PristupBazi.Podesavanje("Parametar1", True)) Then
            ' A DBNull column value converts to an empty string, so null counts as empty here.
            If Len(Me.GetCurrentColumnValue("Parametar1").ToString) = 0 Then
                Me.xLblParam1.Visible = False
                Me.xCellParam1.Visible = False
            Else
                Me.xLblParam1.Text = PristupBazi.Podesavanje("NazivParametar1", False)
                Me.xLblParam1.Visible = True
                Me.xCellParam1.Visible = True
            End If
        Else
            Me.xLblParam1.Visible = False
            Me.xCellParam1.Visible = False
        End If

        If CBool(PristupBazi.Podesavanje("Parametar2", True)) Then
            If Len(Me.GetCurrentColumnValue("Parametar2").ToString) = 0 Then
                Me.xLblParam2.Visible = False
                Me.xCellParam2.Visible = False
            Else
                Me.xLblParam2.Text = PristupBazi.Podesavanje("NazivParametar2", False)
                Me.xLblParam2.Visible = True
                Me.xCellParam2.Visible = True
            End If
        Else
            Me.xLblParam2.Visible = False
            Me.xCellParam2.Visible = False
        End If

        If CBool(PristupBazi.Podesavanje("Parametar3", True)) Then
            If Len(Me.GetCurrentColumnValue("Parametar3").ToString) = 0 Then
                Me.xLblParam3.Visible = False
                Me.xCellParam3.Visible = False
            Else
                Me.xLblParam3.Text = PristupBazi.Podesavanje("NazivParametar3", False)
                Me.xLblParam3.Visible = True
                Me.xCellParam3.Visible = True
            End If
        Else
            Me.xLblParam3.Visible = False
            Me.xCellParam3.Visible = False
        End If

        If CBool(PristupBazi.Podesavanje("Parametar4", True)) Then
            If Len(Me.GetCurrentColumnValue("Parametar4").ToString) = 0 Then
                Me.xLblParam4.Visible = False
                Me.xCellParam4.Visible = False
            Else
                Me.xLblParam4.Text = PristupBazi.Podesavanje("NazivParametar4", False)
                Me.xLblParam4.Visible = True
                Me.xCellParam4.Visible = True
            End If
        Else
            Me.xLblParam4.Visible = False
            Me.xCellParam4.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' This routine only ever hides pairs whose master column is empty; it never sets Visible back
    ''' to True.
    ''' </summary>
    Private Sub IskljuciNepopunjenaPolja()
        If Len(Me.GetCurrentColumnValue("RobaNaziv").ToString) = 0 Then
            Me.xLblRoba.Visible = False
            Me.xCellRoba.Visible = False
        End If

        If Len(Me.GetCurrentColumnValue("KomitentNaziv").ToString) = 0 Then
            Me.xLblKomitent1.Visible = False
            Me.xCellKomitent1.Visible = False
        End If

        If Len(Me.GetCurrentColumnValue("KomitentAdresa").ToString) = 0 Then
            Me.xLblKomitent2.Visible = False
            Me.xCellKomitent2.Visible = False
        End If

        If Len(Me.GetCurrentColumnValue("PrevoznikNaziv").ToString) = 0 Then
            Me.xLblPrevoznik1.Visible = False
            Me.xCellPrevoznik1.Visible = False
        End If

        If Len(Me.GetCurrentColumnValue("PrevoznikAdresa").ToString) = 0 Then
            Me.xLblPrevoznik2.Visible = False
            Me.xCellPrevoznik2.Visible = False
        End If

        ' Tare is hidden both when empty and when zero; CSng is reached only for non-empty text,
        ' so "0" hides the fields and "1200" shows them.
        If Len(Me.GetCurrentColumnValue("PoznataTara").ToString) = 0 Then
            Me.xLblUpisanaTara.Visible = False
            Me.xLblUpisanaTara1.Visible = False
            Me.xLblUpisanaTaraKG.Visible = False
            Me.xCellUpisanaTara.Visible = False
        Else
            If CSng(Me.GetCurrentColumnValue("PoznataTara")) = 0 Then
                Me.xLblUpisanaTara.Visible = False
                Me.xLblUpisanaTara1.Visible = False
                Me.xLblUpisanaTaraKG.Visible = False
                Me.xCellUpisanaTara.Visible = False
            End If
        End If

    End Sub
    ''' <summary>
    ''' Runs once per master row, first the configurable parameters, then the hiding of empty
    ''' fields.
    ''' </summary>
    Private Sub Detail_BeforePrint(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Detail.BeforePrint
        Call PodesiPromenljiveParametre()
        Call IskljuciNepopunjenaPolja()
    End Sub

    ''' <summary>
    ''' Packaging is hidden when empty or zero and shown otherwise. Setting True explicitly restores
    ''' the fields after an earlier row hid them.
    ''' </summary>
    Private Sub Detail1_BeforePrint(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Detail1.BeforePrint
        If Len(Me.DetailReport.GetCurrentColumnValue("Ambalaza").ToString) = 0 Then
            Me.xLblAmbalaza.Visible = False
            Me.xLblAmbalaza1.Visible = False
            Me.xLblAmbalazaKG.Visible = False
            Me.xCellAmbalaza.Visible = False
        Else

            If CSng(Me.DetailReport.GetCurrentColumnValue("Ambalaza")) = 0 Then
                Me.xLblAmbalaza.Visible = False
                Me.xLblAmbalaza1.Visible = False
                Me.xLblAmbalazaKG.Visible = False
                Me.xCellAmbalaza.Visible = False
            Else
                Me.xLblAmbalaza.Visible = True
                Me.xLblAmbalaza1.Visible = True
                Me.xLblAmbalazaKG.Visible = True
                Me.xCellAmbalaza.Visible = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Called for each detail row feeding xCellNeto's summary. The locals restart at 0 on every
    ''' call, so an empty column contributes 0. Example: Izmereno 15000, Ambalaza 200 and
    ''' PoznataTara 3000 add 11800 to one sum.
    ''' </summary>
    Private Sub xCellNeto_SummaryRowChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xCellNeto.SummaryRowChanged

        Dim sngIzmereno As Single
        Dim sngAmbalaza As Single
        Dim sngTara As Single

        If Len(Me.DetailReport.GetCurrentColumnValue("Neto").ToString) <> 0 Then
            sngNeto = CSng(Me.DetailReport.GetCurrentColumnValue("Neto"))
        End If

        If Len(Me.DetailReport.GetCurrentColumnValue("Izmereno").ToString) <> 0 Then
            sngIzmereno = CSng(Me.DetailReport.GetCurrentColumnValue("Izmereno"))
        End If

        If Len(Me.DetailReport.GetCurrentColumnValue("Ambalaza").ToString) <> 0 Then
            sngAmbalaza = CSng(Me.DetailReport.GetCurrentColumnValue("Ambalaza"))
        End If

        ' Tare comes from the master row, so it is subtracted from every detail row.
        If Len(Me.GetCurrentColumnValue("PoznataTara").ToString) <> 0 Then
            sngTara = CSng(Me.GetCurrentColumnValue("PoznataTara"))
        End If

        ' VrstaMerenja 2 feeds the first-measurement sum, and any other value feeds the second.
        If CInt(Me.DetailReport.GetCurrentColumnValue("VrstaMerenja")) = 2 Then
            sngSumPrvoMerenje += (sngIzmereno - sngAmbalaza - sngTara)
        Else
            sngSumDrugoMerenje += (sngIzmereno - sngAmbalaza - sngTara)
        End If

    End Sub

    ''' <summary>
    ''' The result is the absolute difference of the two sums, so the order of the measurements does
    ''' not matter. For example, second 11800 and first 3800 give 8000. Setting Handled makes the
    ''' report use this value instead of its built-in summary.
    ''' </summary>
    Private Sub xCellNeto_SummaryGetResult(ByVal sender As Object, ByVal e As DevExpress.XtraReports.UI.SummaryGetResultEventArgs) Handles xCellNeto.SummaryGetResult

        If CBool(PristupBazi.Podesavanje("TezinaUTonama", True)) Then
            e.Result = Math.Abs(sngSumDrugoMerenje - sngSumPrvoMerenje)
        Else
            e.Result = Math.Abs(sngSumDrugoMerenje - sngSumPrvoMerenje)
        End If
        e.Handled = True
    End Sub

    ''' <summary>
    ''' sngNeto is zero when no detail row had a non-empty Neto or the last one read was 0; the net
    ''' caption then becomes "BRUTO:".
    ''' </summary>
    Private Sub ReportFooter_BeforePrint(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ReportFooter.BeforePrint

        If sngNeto = 0 Then
            Me.xLblNeto.Text = "BRUTO:"
        End If

    End Sub

    ''' <summary>
    ''' The detail report gets its own language pass before it prints, mirroring the header's
    ''' PrimeniJezik call.
    ''' </summary>
    Private Sub DetailReport_BeforePrint(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles DetailReport.BeforePrint
        '     *******************************************************************************************
        '      Inicijalizacija prevoda na stampi
        PristupBazi.PrimeniJezik(Me.DetailReport)
        '      ********************************************************************************************
    End Sub
End Class
