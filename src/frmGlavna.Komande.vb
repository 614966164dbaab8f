' Handles the main MDI form's ribbon commands and buttons. These open the review, operator,
' servicer and manual-weighing child forms, back up the database file, archive data, open the help
' file and drive two scales. Most child-form handlers first call PristupBazi.OtvoriVezu, where
' True means the connection failed. Only then do they disable the ribbon with IskljuciRibon and
' show the child with this form as MdiParent. Scale buttons forward to objVaga1 or objVaga2, which
' are lazily created values. Closing the form switches the scales off, detaches their reading
' handlers and waits briefly.
Option Compare Text

Imports System.ComponentModel
Imports System.IO
Imports System.IO.Ports
Imports System.Threading
Imports DevExpress.XtraEditors

Partial Public Class frmGlavna
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

#Region "Komande"
    ''' <summary>
    ''' One handler serves every review item. It maps the clicked item's name to a number passed as
    ''' VrstaPregleda, so bbiVagarPregled gives 1, bbiPregledZaMesec gives 9 and bbiPregledArhive
    ''' gives 11.
    ''' </summary>
    Private Sub bbiVagarPregled_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) _
                                  Handles bbiPregledArhive.ItemClick, bbiPregledZaGodinu.ItemClick,
                                          bbiPregledZaMesec.ItemClick, bbiPregledZaDan.ItemClick,
                                          bbiPregledStorniranih.ItemClick, bbiPregledPoVrsti.ItemClick,
                                          bbiPregledPoVagaru.ItemClick, bbiPregledPoRobi.ItemClick,
                                          bbiPregledPoPrevozniku.ItemClick, bbiPregledPoKomitentu.ItemClick, bbiVagarPregled.ItemClick
        Dim numPregled As Integer
        ' Option Compare Text makes these name matches case-insensitive.
        Select Case e.Item.Name
            Case "bbiVagarPregled"
                numPregled = 1
            Case "bbiPregledPoKomitentu"
                numPregled = 2
            Case "bbiPregledPoRobi"
                numPregled = 3
            Case "bbiPregledPoVrsti"
                numPregled = 4
            Case "bbiPregledPoPrevozniku"
                numPregled = 5
            Case "bbiPregledPoVagaru"
                numPregled = 6
            Case "bbiPregledStorniranih"
                numPregled = 7
            Case "bbiPregledZaDan"
                numPregled = 8
            Case "bbiPregledZaMesec"
                numPregled = 9
            Case "bbiPregledZaGodinu"
                numPregled = 10
            Case "bbiPregledArhive"
                numPregled = 11
        End Select

        ' A True result means no connection. The handler returns before disabling the ribbon, so
        ' the user can still pick another command.
        If PristupBazi.OtvoriVezu() Then
            PristupBazi.PrikaziPoruku(137, 138, "Veza sa bazom ne može biti uspostavljena." & vbCrLf & "Program nije funkcionalan.", "Fatalna greška", PristupBazi.VrstaPoruke.Informacija)
            Exit Sub
        End If

        Me.IskljuciRibon(True, True)
        ' Unlike the operator and servicer handlers, a review also calls IskljuciOnogSaStrane
        ' before the child form opens.
        IskljuciOnogSaStrane(True)

        Dim frmPregled As New frmMerenjePregled
        frmPregled.VrstaPregleda = numPregled
        frmPregled.MdiParent = Me
        frmPregled.Show()
    End Sub
    ''' <summary>
    ''' Operators and servicers share frmOperateri, and JelServiser chooses which list it shows.
    ''' False here means operators.
    ''' </summary>
    Private Sub bbiOperateri_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiOperateri.ItemClick
        If PristupBazi.OtvoriVezu() Then
            PristupBazi.PrikaziPoruku(137, 138, "Veza sa bazom ne može biti uspostavljena." & vbCrLf & "Program nije funkcionalan.", "Fatalna greška", PristupBazi.VrstaPoruke.Informacija)
            Exit Sub
        End If

        Me.IskljuciRibon(True, True)

        Dim frmOper As New frmOperateri
        frmOper.JelServiser = False
        frmOper.MdiParent = Me
        frmOper.Show()
    End Sub

    ''' <summary>
    ''' Same flow as the operators command, but JelServiser is True.
    ''' </summary>
    Private Sub bbiServiseri_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles bbiServiseri.ItemClick
        If PristupBazi.OtvoriVezu() Then
            PristupBazi.PrikaziPoruku(137, 138, "Veza sa bazom ne može biti uspostavljena." & vbCrLf & "Program nije funkcionalan.", "Fatalna greška", PristupBazi.VrstaPoruke.Informacija)
            Exit Sub
        End If

        Me.IskljuciRibon(True, True)

        Dim frmOper As New frmOperateri
        frmOper.JelServiser = True
        frmOper.MdiParent = Me
        frmOper.Show()
    End Sub

    ''' <summary>
    ''' Opens the user settings form through OtvoriFormu by its form name, with no connection check
    ''' in this handler.
    ''' </summary>
    Private Sub bbiKorisnickoPodesavanje_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles bbiKorisnickoPodesavanje.ItemClick
        Call PristupBazi.OtvoriFormu(frmPodesavanjaKorisnika.Name)
    End Sub

    Private Sub bbiSerijskiBroj_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles bbiSerijskiBroj.ItemClick
        Call ProveriSerijskiBroj()
    End Sub
    ''' <summary>
    ''' Copies Merenja.accdb to the folder held in the PutanjaZaKopiju setting. The target name
    ''' carries today's date as two-digit day, two-digit month and four-digit year. Overwrite is on,
    ''' so a second backup on the same day replaces the first.
    ''' </summary>
    Private Sub bbiRezervnaKopija_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles bbiRezervnaKopija.ItemClick
        Dim stringPutanjaZaKopiju As String = PristupBazi.Podesavanje("PutanjaZaKopiju", False)

        ' Len of Nothing is 0 in Visual Basic, so a missing setting and an empty one both stop
        ' here.
        If Len(stringPutanjaZaKopiju) = 0 Then
            PristupBazi.PrikaziPoruku(120, 115, "Putanja za kopiju nije definisana.", "Greška", PristupBazi.VrstaPoruke.Informacija)
            Exit Sub
        End If

        ' A missing backup folder is created first. If creation throws, for example because the
        ' drive is unreachable, the user is told and no copy is tried.
        If Not Directory.Exists(stringPutanjaZaKopiju) Then
            Try
                Call Directory.CreateDirectory(stringPutanjaZaKopiju)
            Catch ex As Exception
                PristupBazi.PrikaziPoruku(116, 115, "Lokacija za kopiju je nedostupna.", "Greška", PristupBazi.VrstaPoruke.Informacija)
                Exit Sub
            End Try
        End If

        Try
            ' The source path is built from the current working directory, not necessarily the
            ' executable's folder.
            Call File.Copy(Directory.GetCurrentDirectory & "\" & "Merenja.accdb",
                          stringPutanjaZaKopiju & "\" & "Merenja " & Today.ToString("ddMMyyyy") &
                          ".accdb", True)
        Catch ex As Exception
            Call PristupBazi.PrikaziPoruku(117, 118, "Rezervna kopija ne može biti napravljena.", "Kopija podataka", PristupBazi.VrstaPoruke.Informacija)
            ' After the generic failure message, the exception text is shown in a second plain
            ' message box.
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try

        Call PristupBazi.PrikaziPoruku(119, 118, "Rezervna kopija uspešno napravljena.", "Kopija podataka", PristupBazi.VrstaPoruke.Informacija)
    End Sub
    Private Sub bbiPodesavanjeDispleja_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles bbiPodesavanjeDispleja.ItemClick
        Call PristupBazi.OtvoriFormu(frmPodesavanjeDispleja.Name)
    End Sub

    ''' <summary>
    ''' Manual weighing. The item name selects VrstaMerenja: Osnovno 1, Prvo 2, Drugo 3, SaTarom 4.
    ''' RucnoMerenje = True marks the form as not driven by a live scale reading.
    ''' </summary>
    Private Sub bbiRucnoOsnovno_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) _
         Handles bbiRucnoSaTarom.ItemClick, bbiRucnoPrvo.ItemClick, bbiRucnoOsnovno.ItemClick,
                 bbiRucnoDrugo.ItemClick
        Dim numVrstaMerenja As Integer
        Select Case e.Item.Name
            Case "bbiRucnoOsnovno"
                numVrstaMerenja = 1
            Case "bbiRucnoPrvo"
                numVrstaMerenja = 2
            Case "bbiRucnoDrugo"
                numVrstaMerenja = 3
            Case "bbiRucnoSaTarom"
                numVrstaMerenja = 4
        End Select
        Call IskljuciRibon(True, True)

        Dim frmMer As New frmMerenje
        frmMer.VrstaMerenja = numVrstaMerenja
        frmMer.RucnoMerenje = True
        frmMer.MdiParent = Me
        frmMer.Show()
    End Sub

    Private Sub frmGlavna_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        ' A window that kept itself open, such as a weighing whose save was refused, cancels this
        ' close too, and the scales stay on.
        If e.Cancel Then Exit Sub
        ' The flag is set before IskljuciVagu, so it is already True while the scales are being
        ' switched off.
        blnZatvaranje = True
        Call Me.IskljuciVagu(True)

        ' IsValueCreated avoids touching Value, which would build a Lazy scale object just to
        ' detach a handler from it.
        If objVaga1.IsValueCreated Then
            RemoveHandler objVaga1.Value.ProcitanaKolicina, AddressOf objVaga1_ProcitanaKolicina
        End If

        If objVaga2.IsValueCreated Then
            RemoveHandler objVaga2.Value.ProcitanaKolicina, AddressOf objVaga2_ProcitanaKolicina
        End If

        ' Blocks the UI thread for 800 ms after the scales are off and handlers are removed,
        ' before the close continues.
        Thread.Sleep(800)
    End Sub

    Private Sub btnNula_Click(sender As Object, e As EventArgs) Handles btnNula.Click
        ' Reading Value creates the scale 1 object if it does not exist yet. These three buttons
        ' send zero, tare and reset commands to scale 1.
        Call objVaga1.Value.Nula()
    End Sub

    Private Sub btnTara_Click(sender As Object, e As EventArgs) Handles btnTara.Click
        Call objVaga1.Value.Tara()
    End Sub

    Private Sub btnReset_Click(sender As Object, e As EventArgs) Handles btnReset.Click
        Call objVaga1.Value.ResetMedjuspoja()
    End Sub

    Private Sub btnNulaDva_Click(sender As Object, e As EventArgs) Handles btnNulaDva.Click
        ' The second set of buttons sends the same three commands to scale 2.
        Call objVaga2.Value.Nula()
    End Sub

    Private Sub btnTaraDva_Click(sender As Object, e As EventArgs) Handles btnTaraDva.Click
        Call objVaga2.Value.Tara()
    End Sub

    Private Sub btnResetDva_Click(sender As Object, e As EventArgs) Handles btnResetDva.Click
        Call objVaga2.Value.ResetMedjuspoja()
    End Sub

    ''' <summary>
    ''' Unchecking calls IskljuciVagu(True), the same call the closing handler uses.
    ''' </summary>
    Private Sub chkKomunikacija_CheckedChanged(sender As Object, e As EventArgs) Handles chkKomunikacija.CheckedChanged
        If chkKomunikacija.Checked Then
            Call UkljuciVagu()
        Else
            Call IskljuciVagu(True)
        End If
    End Sub
    Private Sub bbiArhiviranje_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles bbiArhiviranje.ItemClick
        ' PrikaziPoruku with VrstaPoruke.Pitanje returns the user's choice. Only vbYes continues.
        Dim intIzbor As Integer = PristupBazi.PrikaziPoruku(198, 199, "Podaci o merenjima će biti arhivirani." & vbCrLf & "Nastaviti?", "Arhiva", PristupBazi.VrstaPoruke.Pitanje)
        If intIzbor = vbYes Then
            If objSifarnici.fncArhivirajPodatke() Then
                Try
                    ' After fncArhivirajPodatke succeeds, the two serial port string files in the
                    ' working directory are deleted. File.Exists guards each delete, so a missing
                    ' file is not an error.
                    If File.Exists("SerijskiPortString.txt") Then
                        File.Delete("SerijskiPortString.txt")
                    End If
                    If File.Exists("SerijskiPortStringVaga.txt") Then
                        File.Delete("SerijskiPortStringVaga.txt")
                    End If
                Catch ex As Exception
                    ' A failure deleting either file shows the same archive failure message used
                    ' when fncArhivirajPodatke returns False.
                    PristupBazi.PrikaziPoruku(201, 199, "Došlo je do greške prilikom arhiviranja." & vbCrLf & "Podaci nisu arhivirani.", "Arhiva", PristupBazi.VrstaPoruke.Informacija)
                    Exit Sub
                End Try
                PristupBazi.PrikaziPoruku(200, 199, "Arhiviranje uspešno.", "Arhiva", PristupBazi.VrstaPoruke.Informacija)
                Exit Sub
            End If
            PristupBazi.PrikaziPoruku(201, 199, "Došlo je do greške prilikom arhiviranja." & vbCrLf & "Podaci nisu arhivirani.", "Arhiva", PristupBazi.VrstaPoruke.Informacija)
        End If
    End Sub
    Private Delegate Sub DonosIzDrugeNitiVaga1(strProcitano As String)
    Private Delegate Sub DonosIzDrugeNitiVaga2(strProcitano As String)

    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            ' 0x02000000 is the Win32 WS_EX_COMPOSITED extended style. It paints the form and its
            ' child controls double-buffered, bottom to top, which reduces flicker.
            cp.ExStyle = cp.ExStyle Or &H2000000
            Return cp
        End Get
    End Property
    Private Sub bbiHelp_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiHelp.ItemClick
        ' Help.pdf is looked up in the current working directory.
        Dim stringHelpPutanja As String = Directory.GetCurrentDirectory & "\" & "Help.pdf"
        If System.IO.File.Exists(stringHelpPutanja) Then
            Try
                ' Process.Start on a document path relies on the shell file association. A missing
                ' PDF viewer lands in the Catch block.
                System.Diagnostics.Process.Start(stringHelpPutanja)
            Catch ex As Exception
                PristupBazi.PrikaziPoruku(0, 0, "Uputstvo ne može biti otvoreno.", "Greška")
            End Try
        Else
            PristupBazi.PrikaziPoruku(0, 0, "Uputstvo nije pronađeno.", "Greška")
        End If
    End Sub

    Private Sub bbiVozaci_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiVozaci.ItemClick
        ' Opens the drivers form by name through OtvoriFormu, without the connection check the
        ' review and operator commands make.
        Call PristupBazi.OtvoriFormu(frmVozaci.Name)
    End Sub

#End Region
End Class
