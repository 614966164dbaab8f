' Wraps a serial port that exchanges text lines with a scale, or in display mode only sends text,
' and reports each outcome through ProcitanaVrednost. UpisiNaPort runs fncUpisiNaPort on a
' delegate thread, and its callback passes the status text to fncPostaviVrednost. Outside display
' mode, a "Da" there starts an asynchronous line read, whose callback raises the event with the
' line or a status text. NastavitiDalje gates both steps, and the port must be opened with
' OtvoriPort first, because UpisiNaPort does not open it. Failures are logged to a mode-specific
' file with messages built by PorukaOGresci.
Option Compare Text
Imports System.IO
Imports System.IO.Ports
Imports System.Runtime.InteropServices
Public NotInheritable Class clsSerijskiPortString
    Implements IDisposable

    Public Event ProcitanaVrednost(ByVal sender As Object, ByVal e As clsVagaDogadjajiPodatak)
    Private strOdgovorVage As String
    Private Delegate Function fncDelegatZaCitanje() As String
    Private Delegate Function fncDelegatZaUpisNaPort(ByVal strPodaciZaUpis As String) As String

    Private ReadOnly DelegatZaCitanjeSaPorta As fncDelegatZaCitanje = AddressOf fncCitajOdgovor
    Private ReadOnly DelegatZaUpisNaPort As fncDelegatZaUpisNaPort = AddressOf fncUpisiNaPort
    Private ReadOnly dtKomandeNaCekanju As New DataTable
    Private ReadOnly SPortVaga As New SerialPort
    ''' <summary>
    ''' This is False by default, so until NastavitiDalje is set to True no write or read touches
    ''' the port: a write reports "Da" and any read it triggers reports "NOP".
    ''' </summary>
    Private blnNastavitiDalje As Boolean
    ''' <summary>
    ''' Display mode writes without a newline, never reads after a write and logs to a separate
    ''' file.
    ''' </summary>
    Private ReadOnly blnDisplej As Boolean

    ''' <summary>
    ''' StopBits and Parity receive plain integers converted to their enums. Any rejected value
    ''' leaves InstanciranPort False, and the settings after it are not applied.
    ''' </summary>
    Public Sub New(ByVal intBrzinaKomunikacije As Integer, ByVal intDataBits As Integer, ByVal intBrojStopBitova As Integer, ByVal intReadTimeOut As Integer, ByVal intWriteTimeOut As Integer, ByVal strPort As String, ByVal intParnostKomunikacije As Integer, ByVal blnDisplejUpis As Boolean)
        Try
            With SPortVaga
                .PortName = strPort
                .BaudRate = intBrzinaKomunikacije
                .DataBits = intDataBits
                .StopBits = intBrojStopBitova
                .Parity = intParnostKomunikacije
                .ReadTimeout = intReadTimeOut
                .WriteTimeout = intWriteTimeOut
            End With
            Me._InstanciranPort = True
        Catch ex As Exception
            _InstanciranPort = False
        End Try
        blnDisplej = blnDisplejUpis
    End Sub
    Public ReadOnly Property InstanciranPort As Boolean

    Public WriteOnly Property NastavitiDalje() As Boolean
        Set(ByVal blnVrednost As Boolean)
            blnNastavitiDalje = blnVrednost
        End Set
    End Property
    Private Delegate Function fncUpisiVrednost(ByVal strKojaVrednost As String) As String
    Private Sub VrednostIzDrugeNiti(ByVal strKojaVrednost As String)
        Dim Vrednost As New fncUpisiVrednost(AddressOf fncPostaviVrednost)
        Try
            Vrednost.Invoke(strKojaVrednost)
        Catch niz As InvalidOperationException
            UpisiDoneto(PorukaOGresci(niz))
        Catch ioe As IOException
            UpisiDoneto(PorukaOGresci(ioe))
        Catch ex As Exception
            UpisiDoneto(PorukaOGresci(ex))
        End Try
    End Sub
    Public Sub OtvoriPort()
        Try
            If Not SPortVaga.IsOpen Then
                SPortVaga.Open()
            End If
        Catch UnA As UnauthorizedAccessException
            UpisiDoneto(PorukaOGresci(UnA))
        Catch AzN As ArgumentNullException
            UpisiDoneto(PorukaOGresci(AzN))
        Catch IoE As IOException
            UpisiDoneto(PorukaOGresci(IoE))
        Catch ex As Exception
            UpisiDoneto(PorukaOGresci(ex))
        End Try
    End Sub
    ''' <summary>
    ''' Close errors of these two types are swallowed without logging.
    ''' </summary>
    Public Sub ZatvoriPort()
        Try
            If SPortVaga.IsOpen Then
                SPortVaga.Close()
            End If
        Catch Una As UnauthorizedAccessException
        Catch IoE As IOException
        End Try
    End Sub
    Private Function fncCitajOdgovor() As String
        If Not blnNastavitiDalje Then
            Return "NOP"
        End If
        Dim strProcitano As String
        Try
            ' ReadLine blocks until the port's NewLine arrives or ReadTimeout passes, and removing
            ' CR cleans replies ended by CR LF. Status texts: NOP for invalid operation such as a
            ' closed port, TOT for timeout, NLE for null reference, TPE for I/O.
            strProcitano = SPortVaga.ReadLine.Replace(Chr(13), "")
        Catch inv As InvalidOperationException
            strProcitano = "NOP"
        Catch tot As TimeoutException
            strProcitano = "TOT"
        Catch ex As NullReferenceException
            strProcitano = "NLE"
        Catch ex As IOException
            strProcitano = "TPE"
        End Try
        Return strProcitano
    End Function
    ''' <summary>
    ''' Returns "Da" on success, "Ne1" when the port is not open and "Ne2" on timeout.
    ''' </summary>
    Private Function fncUpisiNaPort(ByVal strPodaciZaUpis As String) As String
        If Not blnNastavitiDalje Then
            Return "Da"
        End If
        Dim strOdgovor As String
        Try
            If blnDisplej Then
                SPortVaga.Write(strPodaciZaUpis)
            Else
                SPortVaga.WriteLine(strPodaciZaUpis)
            End If
            strOdgovor = "Da"
        Catch inV As InvalidOperationException
            strOdgovor = "Ne1"
        Catch toe As TimeoutException
            strOdgovor = "Ne2"
        End Try
        Return strOdgovor
    End Function
    Public Sub UpisiNaPort(ByVal strKojuKomandu As String)
        ' The port is not opened here; with it closed and NastavitiDalje True, the write reports
        ' "Ne1" through the event.
        DelegatZaUpisNaPort.BeginInvoke(strKojuKomandu, AddressOf GotovoPisanje, Nothing)
    End Sub
    Private Sub CitajSaPorta()
        DelegatZaCitanjeSaPorta.BeginInvoke(AddressOf GotovoCitanje, Nothing)
    End Sub
    Private Sub GotovoPisanje(ByVal PisanjeRezultat As IAsyncResult)
        Dim strVraceno As String = String.Empty
        Try
            ' If EndInvoke rethrows, the empty string is raised, and it does not start a read.
            strVraceno = DelegatZaUpisNaPort.EndInvoke(PisanjeRezultat)
        Catch ex As Exception
            UpisiDoneto(PorukaOGresci(ex))
        End Try
        VrednostIzDrugeNiti(strVraceno)
    End Sub
    Private Sub GotovoCitanje(ByVal CekanjeRezultat As IAsyncResult)
        Dim strVraceno As String = String.Empty
        Try
            ' An IOException from the read is dropped without logging, and the empty string is
            ' raised.
            strVraceno = DelegatZaCitanjeSaPorta.EndInvoke(CekanjeRezultat)
        Catch IoE As IOException
        Catch ex As Exception
            UpisiDoneto(PorukaOGresci(ex))
        End Try
        VrednostIzDrugeNiti(strVraceno)
    End Sub
    Private Function fncPostaviVrednost(ByVal strDoneta As String) As String
        strOdgovorVage = strDoneta
        ' Option Compare Text makes this test ignore case, so outside display mode a scale reply
        ' of "da" in any case starts another read instead of being raised. strOdgovorVage keeps
        ' the last value passed and is written from the callback threads.
        If strDoneta = "Da" AndAlso Not blnDisplej Then
            CitajSaPorta()
            Return Nothing
        Else
            Dim args As New clsVagaDogadjajiPodatak()
            args.PodatakSaVageString = strOdgovorVage
            RaiseEvent ProcitanaVrednost(Me, args)
            Return strDoneta
        End If
    End Function
    Private Sub UpisiDoneto(ByVal strDonetTekst As String)
        Dim strNazivFajla As String
        If blnDisplej Then
            strNazivFajla = "SerijskiPortStringVaga.txt"
        Else
            strNazivFajla = "SerijskiPortString.txt"
        End If
        Dim infoFajla As New System.IO.FileInfo(strNazivFajla)
        Dim wriDodatak As System.IO.StreamWriter = Nothing
        If Len(strDonetTekst) = 0 Then
            strDonetTekst = "Nepoznata greska."
        End If
        ' Failures while writing the log are swallowed so they do not reach the caller, and
        ' Finally closes the file whenever it was opened.
        Try
            wriDodatak = infoFajla.AppendText()
            wriDodatak.WriteLine(strDonetTekst)
            wriDodatak.WriteLine()
        Catch ex As Exception
        Finally
            If Not IsNothing(wriDodatak) Then
                wriDodatak.Dispose()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' This is a synchronous read on the caller's thread with the same status texts as
    ''' fncCitajOdgovor, but it ignores NastavitiDalje and raises no event.
    ''' </summary>
    Public Function fncCitajTekstSaPorta() As String
        Dim strProcitano As String
        Try
            strProcitano = SPortVaga.ReadLine.Replace(Chr(13), "")
        Catch inv As InvalidOperationException
            strProcitano = "NOP"
        Catch tot As TimeoutException
            strProcitano = "TOT"
        Catch ex As NullReferenceException
            strProcitano = "NLE"
        Catch ex As IOException
            strProcitano = "TPE"
        End Try
        Return strProcitano
    End Function

    Private Function PorukaOGresci(ByVal ex As Exception) As String
        Dim poruka As String
        ' The message starts with the type name, then the HRESULT as "0x" plus eight hex digits in
        ' parentheses, then the message and stack trace. After that comes one line per frame that
        ' has a line number, which needs debug symbols, always naming this class as the file.
        Dim errID As Integer = Runtime.InteropServices.Marshal.GetHRForException(ex)
        poruka = ex.GetType().ToString() & "(0x" & errID.ToString("X8") &
        "): " & ex.Message & System.Environment.NewLine & ex.StackTrace & Environment.NewLine
        Dim trace As New StackTrace(ex, True)

        Dim frames() As StackFrame = trace.GetFrames
        For Each frame As StackFrame In frames
            If frame.GetFileLineNumber > 0 Then
                poruka = poruka & "Line:" & frame.GetFileLineNumber & " Filename: clsSerijskiPortString " & Environment.NewLine
            End If
        Next
        Return poruka
    End Function

#Region "IDisposable Support"
    Private disposedValue As Boolean ' To detect redundant calls
    ' IDisposable
    Private Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                ZatvoriPort()
                SPortVaga.Dispose()
                dtKomandeNaCekanju.Dispose()
            End If
            Me.disposedValue = True
        End If
    End Sub

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
        Dispose(True)
    End Sub
#End Region

End Class
