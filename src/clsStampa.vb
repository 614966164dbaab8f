' Prints one of five weighing reports: OdstampajIzvestaj builds the chosen report type, fills its
' header parameters and optional logo from the company master data, then hands it to fncStampanje.
' fncStampanje binds the data set, then either opens a preview dialog or prints directly,
' depending on a stored setting. Failures are logged and reported as False. The report, the print
' tool and the caller's data set are all disposed once printing finishes, whether it succeeds or
' fails.
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors
Imports Braroza.Izvestaji
Imports Braroza.PrenosPodataka
Imports System.IO
Public Class clsStampa

    ''' <summary>
    ''' Selects both the report class and its page layout; each member maps to exactly one report
    ''' type in OdstampajIzvestaj.
    ''' </summary>
    Public Enum KojiIzvestaj
        MerenjeA4
        MerenjeA5
        PregledMerenja
        Merenje95x150
        Merenje170x127
    End Enum

    ''' <summary>
    ''' Returns the result of fncStampanje, or False for a value outside the enum; the passed data
    ''' set is disposed on every path that reaches fncStampanje, so callers must not reuse it
    ''' afterwards.
    ''' </summary>
    Public Function OdstampajIzvestaj(ByVal dsIzvorPodataka As DataSet, ByVal VrstaIzvestaja As KojiIzvestaj) As Boolean
        Dim strMaticniPodaci As String() = PristupBazi.MaticniPodaci
        ' The master data array must have at least six entries: indexes 1 to 4 fill the report
        ' header and index 5 holds the logo file path.
        Dim strPutanjaLogoa As String = strMaticniPodaci(5)

        ' Blanking the path makes every branch below skip logo loading, so a missing file simply
        ' yields a report without a logo.
        If Not File.Exists(strPutanjaLogoa) Then
            strPutanjaLogoa = ""
        End If

        Select Case VrstaIzvestaja

            Case KojiIzvestaj.MerenjeA4
                Dim rep As New xRepMerenjeA4

                rep.Parameters("Naziv").Value = strMaticniPodaci(1)
                rep.Parameters("Grad").Value = strMaticniPodaci(2)
                rep.Parameters("Adresa").Value = strMaticniPodaci(3)
                rep.Parameters("Telefon").Value = strMaticniPodaci(4)
                ' Only the PregledMerenja report reads the tons setting; every single-weighing
                ' layout always gets False here.
                rep.Parameters("Tone").Value = False

                ' Any failure while reading or decoding the image is swallowed, so a corrupt logo
                ' file never stops printing.
                If Len(strPutanjaLogoa) <> 0 Then
                    Try
                        Dim strSoFarToLoad As String = strPutanjaLogoa
                        ' The bytes are read fully into memory first, so the image is decoded from
                        ' a memory stream and the file itself is not kept open by the image.
                        Dim tmpImage As Image = Bitmap.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(strSoFarToLoad)))
                        rep.xPicLogo.Image = tmpImage
                    Catch ex As Exception
                    End Try
                End If
                ' Printing, error logging and disposal of rep and dsIzvorPodataka all happen
                ' inside fncStampanje.
                Dim blnRez As Boolean = fncStampanje(rep, dsIzvorPodataka)
                Return blnRez
            Case KojiIzvestaj.MerenjeA5
                Dim rep As New xRepMerenjeA5
                rep.Parameters("Naziv").Value = strMaticniPodaci(1)
                rep.Parameters("Grad").Value = strMaticniPodaci(2)
                rep.Parameters("Adresa").Value = strMaticniPodaci(3)
                rep.Parameters("Telefon").Value = strMaticniPodaci(4)
                rep.Parameters("Tone").Value = False
                If Len(strPutanjaLogoa) <> 0 Then
                    Try
                        Dim strSoFarToLoad As String = strPutanjaLogoa
                        Dim tmpImage As Image = Bitmap.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(strSoFarToLoad)))
                        rep.xPicLogo.Image = tmpImage

                    Catch ex As Exception
                    End Try
                End If
                Dim blnRez As Boolean = fncStampanje(rep, dsIzvorPodataka)
                Return blnRez
            Case KojiIzvestaj.PregledMerenja
                Dim rep As New xRepPregledMerenja
                rep.Parameters("Naziv").Value = strMaticniPodaci(1)
                rep.Parameters("Grad").Value = strMaticniPodaci(2)
                rep.Parameters("Adresa").Value = strMaticniPodaci(3)
                rep.Parameters("Telefon").Value = strMaticniPodaci(4)
                ' The setting defaults to True when it is not stored, so the overview report shows
                ' tons unless it is explicitly turned off.
                rep.Parameters("Tone").Value = CBool(PristupBazi.Podesavanje("TezinaUTonama", True))

                If Len(strPutanjaLogoa) <> 0 Then
                    Try
                        Dim strSoFarToLoad As String = strPutanjaLogoa
                        Dim tmpImage As Image = Bitmap.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(strSoFarToLoad)))
                        rep.xPicLogo.Image = tmpImage

                    Catch ex As Exception
                    End Try
                End If
                Dim blnRez As Boolean = fncStampanje(rep, dsIzvorPodataka)
                Return blnRez
            Case KojiIzvestaj.Merenje95x150
                Dim rep As New xRepMerenje_95x150_
                rep.Parameters("Naziv").Value = strMaticniPodaci(1)
                rep.Parameters("Grad").Value = strMaticniPodaci(2)
                rep.Parameters("Adresa").Value = strMaticniPodaci(3)
                rep.Parameters("Telefon").Value = strMaticniPodaci(4)
                rep.Parameters("Tone").Value = False
                If Len(strPutanjaLogoa) <> 0 Then
                    Try
                        Dim strSoFarToLoad As String = strPutanjaLogoa
                        Dim tmpImage As Image = Bitmap.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(strSoFarToLoad)))
                        rep.xPicLogo.Image = tmpImage

                    Catch ex As Exception
                    End Try
                End If
                Dim blnRez As Boolean = fncStampanje(rep, dsIzvorPodataka)
                Return blnRez
            Case KojiIzvestaj.Merenje170x127
                Dim rep As New xRepMerenje_170x127_
                rep.Parameters("Naziv").Value = strMaticniPodaci(1)
                rep.Parameters("Grad").Value = strMaticniPodaci(2)
                rep.Parameters("Adresa").Value = strMaticniPodaci(3)
                rep.Parameters("Telefon").Value = strMaticniPodaci(4)
                rep.Parameters("Tone").Value = False
                If Len(strPutanjaLogoa) <> 0 Then
                    Try
                        Dim strSoFarToLoad As String = strPutanjaLogoa
                        Dim tmpImage As Image = Bitmap.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(strSoFarToLoad)))
                        rep.xPicLogo.Image = tmpImage

                    Catch ex As Exception
                    End Try
                End If
                Dim blnRez As Boolean = fncStampanje(rep, dsIzvorPodataka)
                Return blnRez

            ' Reached only by a numeric value cast to the enum that matches no member; no report
            ' is built and the data set is left undisposed.
            Case Else
                Return False
        End Select

    End Function

    ''' <summary>
    ''' Returns True once preview or printing completes without an exception; otherwise it logs the
    ''' exception type, message and stack trace, then returns False.
    ''' </summary>
    Private Function fncStampanje(ByVal Report As XtraReport, ByVal dsIzvorPodataka As DataSet) As Boolean
        Dim printTool As New ReportPrintTool(Report)
        ' The data source must be set before printing or previewing, because the print tool
        ' generates the document from the report at that point.
        Report.DataSource = dsIzvorPodataka
        Try
            ' Invoke the Ribbon Print Preview Form modally, 
            '  and connected with the print tool.

            If CBool(PristupBazi.Podesavanje("PrikazStampe", True)) Then
                printTool.ShowRibbonPreviewDialog()
            Else
                printTool.Print()
            End If

        Catch ex As Exception
            ' The Finally block still runs after this Return, so the objects are disposed on
            ' failure as well.
            PristupBazi.UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "clsStampa - fncStampanje")
            Return False
        Finally
            printTool.Dispose()
            Report.Dispose()
            ' The caller's data set is disposed here, which ties its lifetime to one print call.
            dsIzvorPodataka.Dispose()
        End Try
        Return True
    End Function


End Class
