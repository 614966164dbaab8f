Imports System.IO

' The protocol of a two-step weighing through each report layout that OpcijaStampe chooses (0 to 3): the company,
' the weighing's number, client, carrier and goods, each step's weight, and the net that the reports' own summary
' handlers compute from the steps (the stored Neto is left at 0 here, so it can't stand in for it), and the
' manual-weighing mark that each report's BeforePrint handler sets.
Public Class StampaTests

    <Fact>
    Public Sub EachLayoutPrintsTheStepsAndTheNetItsHandlersCompute()
        Dim strFolder As String = NovaBaza()
        Dim g As Integer = Today.Year
        Upit("INSERT INTO tblKomitenti (ID, Naziv, Aktivan) VALUES (1, 'Agro', 1); INSERT INTO tblPrevoznici (ID, Naziv, Aktivan) VALUES (1, 'Trans', 1);" &
             "INSERT INTO tblRobe (ID, Naziv, Aktivna) VALUES (1, 'Kukuruz', 1);" &
             "INSERT INTO tblMerenje (Godina, ID, Komitent, Prevoznik, Roba, Zakljuceno, UpisanoRucno) VALUES (" & g & ", 7, 1, 1, 1, 1, 1);" &
             "INSERT INTO tblDetaljiMerenja (GodinaFK, IDFk, RBrMerenja, DatumIVreme, VrstaMerenja, TipMerenja, RegistarskaOznaka, Izmereno, Ambalaza, Vaga, Operater, Neto) VALUES " &
             "(" & g & ", 7, 1, '" & g & "-03-02 08:00:00', 2, 1, 'NS-111-AA', 15000, 0, 1, 1, 0), (" & g & ", 7, 2, '" & g & "-03-02 09:00:00', 3, 2, 'NS-111-AA', 40000, 200, 1, 1, 0)")
        Dim dicPodesavanja = ZapamtiPodesavanja("PrikazStampe", "OpcijaStampe", "TezinaUTonama", "PraznoZaglavlje")
        Dim strRadniFolder As String = Environment.CurrentDirectory
        Environment.CurrentDirectory = strFolder
        Try
            PristupBazi.Podesavanje("PrikazStampe") = "0"
            PristupBazi.Podesavanje("TezinaUTonama") = "0"
            PristupBazi.Podesavanje("PraznoZaglavlje") = "0"
            For i As Integer = 0 To 3
                PristupBazi.Podesavanje("OpcijaStampe") = i.ToString
                File.Delete("Stampa.txt")
                PristupBazi.OtvoriVezu()
                Using oMerenje As New clsMerenje
                    oMerenje.OdstampajMerenje(7, g, 2, 3, False)
                End Using
                PristupBazi.ZatvoriVezu()
                Dim strTekst As String = File.ReadAllText("Stampa.txt")
                For Each strDeo As String In {"Korisnik vage", "7/" & g, "Agro", "Trans", "Kukuruz", "15000", "40000", "24800", "Ambalaža:", "RUČNO UPISANO MERENJE"}
                    Assert.True(strTekst.Contains(strDeo), "layout " & i & " lacks " & strDeo & ":" & vbLf & strTekst)
                Next
            Next
            ' Kind 2 prints only the step asked for, from the weighings and from the archive.
            Upit("INSERT INTO tblMerenjeArhiva SELECT * FROM tblMerenje; INSERT INTO tblDetaljiMerenjaArhiva SELECT * FROM tblDetaljiMerenja")
            For Each blnArhiva As Boolean In {False, True}
                File.Delete("Stampa.txt")
                PristupBazi.OtvoriVezu()
                Using oMerenje As New clsMerenje
                    oMerenje.OdstampajMerenje(7, g, 1, 2, blnArhiva)
                End Using
                PristupBazi.ZatvoriVezu()
                Dim strTekst As String = File.ReadAllText("Stampa.txt")
                Assert.Contains("15000", strTekst)
                Assert.DoesNotContain("40000", strTekst)
            Next
        Finally
            Environment.CurrentDirectory = strRadniFolder
            VratiPodesavanja(dicPodesavanja)
        End Try
    End Sub
End Class
