Imports System.IO
Imports System.Text
Imports System.Threading

' The weighing jobs (frmMerenje opened by the main window's weighing buttons): basic, first, second, with tare and by
' hand, saved with the live weight of the scale; new master data from inside, print, closing with unsaved changes,
' and the scale buttons. The main window is the default instance (My.Forms), logged in at level 1 with the scale on.
Public Class MerenjeTests
    Implements IDisposable

    Private Const strKljuc As String = "HKEY_CURRENT_USER\FM2"
    Private ReadOnly strFolder As String = NovaBaza()
    Private ReadOnly strRadniFolder As String = Environment.CurrentDirectory
    Private ReadOnly dicPodesavanja As New Dictionary(Of String, Object)
    Private ReadOnly lstKomande As New List(Of String)
    Private socat As Process
    Private intTezina As Integer = 12340
    Private strStanje As String = "ST"

    Public Sub New()
        For Each s As String In {"Lokacija", "AutoPanel", "OpcijaStampe", "PrikazStampe", "RadSaAmbalazom", "Parametar1", "NazivParametar1"}
            dicPodesavanja(s) = My.Computer.Registry.GetValue(strKljuc, s, Nothing)
        Next
        Environment.CurrentDirectory = strFolder
        Global.Braroza.My.MyProject.Forms.frmGlavna = Nothing
        Vaga()
        Upit("INSERT INTO tblKomitenti (ID, Naziv, Aktivan) VALUES (1, 'Agro', 1);" &
             "INSERT INTO tblPrevoznici (ID, Naziv, Aktivan) VALUES (1, 'Trans', 1);" &
             "INSERT INTO tblRobe (ID, Naziv, Aktivna) VALUES (1, 'Kukuruz', 1);")
        Using frm As New frmLogin
            frm.Show()
            frm.txtSifra.Text = "servis"
            frm.btnPrijava.PerformClick()
        End Using
        Glavna.Show()
        Glavna.chkKomunikacija.Checked = True
        Cekaj(Function() Glavna.TezinaVaga1 = intTezina)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each frm In Glavna.MdiChildren
            Odgovori(Sub() frm.Close(), DialogResult.No)
        Next
        Glavna.Close()
        Global.Braroza.My.MyProject.Forms.frmGlavna = Nothing
        socat.Kill() : socat.WaitForExit()
        PristupBazi.ZatvoriVezu()
        Environment.CurrentDirectory = strRadniFolder
        Using k = My.Computer.Registry.CurrentUser.CreateSubKey("FM2")
            For Each p In dicPodesavanja
                If p.Value Is Nothing Then k.DeleteValue(p.Key, False) Else k.SetValue(p.Key, p.Value)
            Next
        End Using
    End Sub

    Private Shared ReadOnly Property Glavna As frmGlavna
        Get
            Return Global.Braroza.My.MyProject.Forms.frmGlavna
        End Get
    End Property

    Private Shared Sub Cekaj(ByVal uslov As Func(Of Boolean))
        Dim sw As Stopwatch = Stopwatch.StartNew
        While Not uslov() AndAlso sw.ElapsedMilliseconds < 5000
            Application.DoEvents()
            Thread.Sleep(20)
        End While
    End Sub

    ' A model 1 scale at location 1 on a socat pseudo-terminal, with the row the scale settings window writes; the test
    ' plays the indicator: READ gets the current weight in the model's format, every command is noted.
    Private Sub Vaga()
        Dim a As String = Path.Combine(strFolder, "a"), b As String = Path.Combine(strFolder, "b")
        socat = Process.Start(New ProcessStartInfo("socat", "pty,raw,echo=0,link=" & a & " pty,raw,echo=0,link=" & b) With {.UseShellExecute = False})
        Cekaj(Function() File.Exists(a) AndAlso File.Exists(b))
        Dim izlaz As New FileStream(b, FileMode.Open, FileAccess.Write, FileShare.ReadWrite, 8)
        Dim citac As New StreamReader(New FileStream(b, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, 8), Encoding.ASCII)
        Call New Thread(Sub()
                            Try
                                Dim red As String = citac.ReadLine()
                                While red IsNot Nothing
                                    If red.Trim <> "" Then
                                        SyncLock lstKomande
                                            lstKomande.Add(red.Trim)
                                        End SyncLock
                                        Dim strOdgovor As String = If(red.Trim = "READ", String.Format("{0},GS,{1,8} kg", strStanje, intTezina), "OK")
                                        izlaz.Write(Encoding.ASCII.GetBytes(strOdgovor & vbCrLf), 0, strOdgovor.Length + 2) : izlaz.Flush()
                                    End If
                                    red = citac.ReadLine()
                                End While
                            Catch ex As Exception
                            End Try
                        End Sub) With {.IsBackground = True}.Start()
        Upit("INSERT INTO tblVage (Sifra, Naziv, Model, Port, Brzina, Parnost, BrojBitova, BrojStopBitova, Uzorkovanje, MerniOpsegOd, MerniOpsegDo, Lokacija, UpotrebaDispleja, Aktivna, Pretovar) VALUES (1, 'Vaga A', 1, '" & a & "', 9600, 0, 8, 1, 200, 0, 0, 1, 0, 1, 0)")
        PristupBazi.Podesavanje("Lokacija") = "1"
    End Sub

    ' What a weighing button of the ribbon does; the window then shows the live weight.
    Private Function Otvori(ByVal dugme As DevExpress.XtraBars.BarItem) As frmMerenje
        dugme.PerformClick()
        Dim frm As frmMerenje = Glavna.MdiChildren.OfType(Of frmMerenje).Single
        Postavi(frm, intTezina)
        Return frm
    End Function

    Private Sub Postavi(ByVal frm As frmMerenje, ByVal intKg As Integer)
        intTezina = intKg
        Cekaj(Function() frm.lblVaga.Text = intKg.ToString)
        If frm.lblVaga.Text <> intKg.ToString Then Assert.Equal(intKg.ToString, frm.lblVaga.Text & " DBG " & Glavna.TezinaVaga1 & " " & Glavna.lblStatusVaga1.Text & " " & lstKomande.Count & " " & String.Join(",", lstKomande.Distinct))
    End Sub

    ' The buttons of the base window (frmOsnovna) are Protected: they are found by name.
    Private Shared Function Dugme(ByVal frm As Form, ByVal strIme As String) As DevExpress.XtraEditors.SimpleButton
        Return CType(frm.Controls.Find(strIme, True).Single, DevExpress.XtraEditors.SimpleButton)
    End Function

    Private Shared Function Snimi(ByVal frm As frmMerenje) As List(Of String)
        Return Odgovori(Sub() Dugme(frm, "btnSnimi").PerformClick(), DialogResult.OK)
    End Function

    Private Shared Sub Zatvori(ByVal frm As frmMerenje)
        Assert.Empty(Odgovori(Sub() frm.Close(), DialogResult.No))
    End Sub

    ' The fields of the one row the query returns, joined with "|".
    Private Shared Function Red(ByVal strSQL As String) As String
        Return String.Join("|", Upit(strSQL).Rows.Cast(Of DataRow).Single.ItemArray)
    End Function

    <Fact>
    Public Sub BasicWeighingSavesTheLiveWeightUnderTheNextNumber()
        PristupBazi.Podesavanje("Parametar1") = "1"
        PristupBazi.Podesavanje("NazivParametar1") = "Vlaga"
        Dim frm As frmMerenje = Otvori(Glavna.btnOsnovnoMerenje)
        Assert.Equal("Osnovno merenje", frm.lblNaslovForme.Text)
        Assert.Equal("Vlaga", frm.lcParametar1.Text)
        frm.txtImeIPrezime.Text = "Petrović Marko"
        frm.txtLKBroj.Text = "LK123"
        frm.txtBrojVozila.Text = "NS-111-AA"
        frm.leTipMerenja.EditValue = CByte(1)
        frm.leKomitent.EditValue = 1
        frm.lePrevoznik.EditValue = 1
        frm.leRoba.EditValue = 1
        frm.txtParametar1.Text = "14%"
        frm.txtNapomena.Text = "prva"
        Assert.Empty(Snimi(frm))
        Assert.False(Dugme(frm, "btnSnimi").Enabled)
        Dugme(frm, "btnNovi").PerformClick()
        Postavi(frm, 8000)
        frm.txtBrojVozila.Text = "NS-222-BB"
        Assert.Empty(Snimi(frm))
        Dim ds As DataSet = CType(GetType(frmMerenje).GetField("dsMerenje", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(frm), DataSet)
        Console.WriteLine("DBG broj=" & frm.txtBrojMerenja.Text & " izm=" & frm.txtIzmereno.Text & " changes=" & ds.HasChanges & " row=" & String.Join("|", ds.Tables(0).Rows(0).ItemArray) & " / " & String.Join("|", ds.Tables(1).Rows(0).ItemArray))
        frm.BindingContext.Item(ds.Tables(0)).EndCurrentEdit()
        frm.BindingContext.Item(ds.Tables(1)).EndCurrentEdit()
        If ds.HasChanges Then
            For Each t As DataTable In ds.GetChanges.Tables
                For Each r As DataRow In t.Rows
                    Console.WriteLine("DBG " & t.TableName & " " & r.RowState.ToString & " " & String.Join("|", r.ItemArray))
                    If r.RowState = DataRowState.Modified Then Console.WriteLine("DBG orig " & String.Join("|", t.Columns.Cast(Of DataColumn).Select(Function(c) r(c, DataRowVersion.Original))))
                Next
            Next
        End If
        AddHandler frm.FormClosing, Sub()
                                      For Each t As DataTable In ds.Tables
                                          For Each r As DataRow In t.Rows
                                              If r.RowState <> DataRowState.Unchanged Then Console.WriteLine("DBG " & t.TableName & " " & r.RowState.ToString & " " & String.Join("|", r.ItemArray))
                                              If r.RowState = DataRowState.Modified Then Console.WriteLine("DBG orig " & String.Join("|", t.Columns.Cast(Of DataColumn).Select(Function(c) r(c, DataRowVersion.Original))))
                                          Next
                                      Next
                                  End Sub
        Zatvori(frm)
        Assert.Equal(Today.Year & "|1|1|1|1|14%|True|False|False",
                     Red("SELECT Godina, ID, Komitent, Prevoznik, Roba, Parametar1, Zakljuceno, UpisanoRucno, Stornirano FROM tblMerenje WHERE ID = 1"))
        Assert.Equal("1|1|1|Petrović Marko|LK123|NS-111-AA|12340|0|1|prva|1",
                     Red("SELECT RBrMerenja, VrstaMerenja, TipMerenja, Vozac, LkBroj, RegistarskaOznaka, Izmereno, Neto, Vaga, Napomena, Operater FROM tblDetaljiMerenja WHERE IDFk = 1"))
        Assert.Equal("8000|NS-222-BB", Red("SELECT Izmereno, RegistarskaOznaka FROM tblDetaljiMerenja WHERE IDFk = 2"))
        ' It is listed in the overview.
        Dim dt As New DataTable
        Using o As New clsMerenje
            dt = o.PregledMerenjeDattable
            PristupBazi.OtvoriVezu()
            o.UcitajPregledaMerenja(dt, 1, 0, Today.AddDays(-1), Today)
        End Using
        Assert.Equal({2, 1}, dt.Rows.Cast(Of DataRow).Select(Function(r) CInt(r!ID)))
    End Sub
End Class
