Imports System.IO
Imports System.Text
Imports Mono.Data.Sqlite

' Shared set-up of the tests: a fresh database made from src/Merenja.sql for each test class,
' answers to the program's modal windows (Poruka, dialogs) while a test's action runs, the main window and the login,
' the settings a test changes, and a scale indicator played on a socat pseudo-terminal.
' The tests share one database connection and the registry, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Module Okruzenje

    Public Function NovaBaza() As String
        Dim strFolder As String = Path.Combine(Path.GetTempPath(), "braroza-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(strFolder)
        Using cn As New SqliteConnection("Data Source=" & Path.Combine(strFolder, "Merenja.accdb"))
            cn.Open()
            Using cmd As New SqliteCommand(File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Merenja.sql")), cn)
                cmd.ExecuteNonQuery()
            End Using
        End Using
        PristupBazi.ZatvoriVezu()
        PristupBazi.Startovanje()
        AppDomain.CurrentDomain.SetData("DataDirectory", strFolder)
        PristupBazi.Podesavanje("LokalnaBaza") = "0"
        PristupBazi.dtJezik.Clear()
        Return strFolder
    End Function

    Public Function Upit(ByVal strSQL As String) As DataTable
        Dim dt As New DataTable
        Using cn As New SqliteConnection("Data Source=" & IO.Path.Combine(CStr(AppDomain.CurrentDomain.GetData("DataDirectory")), "Merenja.accdb"))
            cn.Open()
            Using cmd As New SqliteCommand(strSQL, cn)
                dt.Load(cmd.ExecuteReader)
            End Using
        End Using
        Return dt
    End Function

    ''' <summary>
    ''' Runs the action; each modal window that opens meanwhile is handed to odgovor (which may set
    ''' fields) and closed with the result it returns. Returns the captions of the windows answered.
    ''' </summary>
    Public Function Odgovori(ByVal akcija As Action, ByVal odgovor As Func(Of Form, DialogResult)) As List(Of String)
        Dim lstVidjeni As New List(Of String)
        Dim tmr As New Timer With {.Interval = 50}
        AddHandler tmr.Tick, Sub()
                                 For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList
                                     If frm.Modal AndAlso frm.Visible Then
                                         lstVidjeni.Add(frm.Text & ": " & String.Join(" ", frm.Controls.Cast(Of Control).Select(Function(c) c.Text)))
                                         frm.DialogResult = odgovor(frm)
                                     End If
                                 Next
                             End Sub
        tmr.Start()
        Try
            akcija()
        Finally
            tmr.Stop()
            tmr.Dispose()
        End Try
        Return lstVidjeni
    End Function

    Public Function Odgovori(ByVal akcija As Action, ByVal rezultat As DialogResult) As List(Of String)
        Return Odgovori(akcija, Function(frm) rezultat)
    End Function

    ' The main window is the default instance (My.Forms), as the login and the child windows name it.
    Public Property Glavna As frmGlavna
        Get
            Return Global.Braroza.My.MyProject.Forms.frmGlavna
        End Get
        Set(ByVal value As frmGlavna)
            Global.Braroza.My.MyProject.Forms.frmGlavna = value
        End Set
    End Property

    ' Logs in as the login window does (it hands the operator to the main window); then, unless told not to, shows the
    ' main window and returns the messages answered meanwhile.
    Public Function Prijavi(ByVal strLozinka As String, Optional ByVal blnPrikazi As Boolean = True) As List(Of String)
        Using frm As New frmLogin
            frm.Show()
            frm.txtSifra.Text = strLozinka
            frm.btnPrijava.PerformClick()
        End Using
        Return If(blnPrikazi, Odgovori(Sub() Glavna.Show(), DialogResult.OK), Nothing)
    End Function

    ' Closed as the user closes it (its Closing handler switches the scale off; a window left open is not saved), then released.
    Public Sub ZatvoriGlavnu()
        If Glavna.Visible Then Odgovori(Sub() Glavna.Close(), DialogResult.No)
        Glavna = Nothing
    End Sub

    Public Sub Cekaj(ByVal uslov As Func(Of Boolean))
        Dim sw As Stopwatch = Stopwatch.StartNew
        While Not uslov() AndAlso sw.ElapsedMilliseconds < 5000
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub

    ' The named settings (HKCU\FM2) as they are now, Nothing where missing; VratiPodesavanja puts them back.
    Public Function ZapamtiPodesavanja(ByVal ParamArray lstNazivi As String()) As Dictionary(Of String, Object)
        Return lstNazivi.ToDictionary(Function(s) s, Function(s) My.Computer.Registry.GetValue("HKEY_CURRENT_USER\FM2", s, Nothing))
    End Function

    Public Sub VratiPodesavanja(ByVal dicPodesavanja As Dictionary(Of String, Object))
        Using k = My.Computer.Registry.CurrentUser.CreateSubKey("FM2")
            For Each p In dicPodesavanja
                If p.Value Is Nothing Then k.DeleteValue(p.Key, False) Else k.SetValue(p.Key, p.Value)
            Next
            k.Flush()
        End Using
    End Sub
End Module

' A scale indicator on a socat pseudo-terminal pair in the given folder: the program's side is Port; each non-empty
' command line is noted and answered with what odgovor returns for it (Nothing: no answer). With blnBajtovi it plays
' model 3, whose commands are two bytes, the address + 128 and a letter: the letter is the command.
Public Class Indikator
    Implements IDisposable

    Public ReadOnly Port As String
    Private ReadOnly lstKomande As New List(Of String)
    Private ReadOnly socat As Process

    Public Sub New(ByVal strFolder As String, ByVal odgovor As Func(Of String, String), Optional ByVal blnBajtovi As Boolean = False)
        Port = Path.Combine(strFolder, "a")
        Dim b As String = Path.Combine(strFolder, "b")
        socat = Process.Start(New ProcessStartInfo("socat", "pty,raw,echo=0,link=" & Port & " pty,raw,echo=0,link=" & b) With {.UseShellExecute = False})
        Cekaj(Function() File.Exists(Port) AndAlso File.Exists(b))
        Dim izlaz As New FileStream(b, FileMode.Open, FileAccess.Write, FileShare.ReadWrite, 8)
        Dim citac As New StreamReader(New FileStream(b, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, 8), Encoding.GetEncoding(28591))
        Call New Threading.Thread(Sub()
                                      Try
                                          Dim red As String = Citaj(citac, blnBajtovi)
                                          While red IsNot Nothing
                                              If red.Trim <> "" Then
                                                  SyncLock lstKomande
                                                      lstKomande.Add(red.Trim)
                                                  End SyncLock
                                                  Dim strOdgovor As String = odgovor(red.Trim)
                                                  ' Model 3's 20-byte reply takes about this long on the line, so it comes after the program's read.
                                                  If blnBajtovi Then Threading.Thread.Sleep(30)
                                                  If strOdgovor IsNot Nothing Then izlaz.Write(Encoding.ASCII.GetBytes(strOdgovor & vbCrLf), 0, strOdgovor.Length + 2) : izlaz.Flush()
                                              End If
                                              red = Citaj(citac, blnBajtovi)
                                          End While
                                      Catch ex As Exception
                                      End Try
                                  End Sub) With {.IsBackground = True}.Start()
    End Sub

    Private Shared Function Citaj(ByVal citac As StreamReader, ByVal blnBajtovi As Boolean) As String
        If Not blnBajtovi Then Return citac.ReadLine()
        Dim c As Integer
        Do
            c = citac.Read()
        Loop Until c < 0 OrElse c >= 128
        c = If(c < 0, c, citac.Read())
        Return If(c < 0, Nothing, ChrW(c).ToString)
    End Function

    ' The commands received so far; Obrisi forgets them.
    Public Function Komande() As String()
        SyncLock lstKomande
            Return lstKomande.ToArray
        End SyncLock
    End Function

    Public Sub Obrisi()
        SyncLock lstKomande
            lstKomande.Clear()
        End SyncLock
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        socat.Kill() : socat.WaitForExit()
    End Sub
End Class
