' Sends byte commands to a serial-port scale and reports each outcome through ProcitanaVrednost.
' UpisiNaPort opens the port when it is closed and runs fncUpisiNaPort on a delegate thread. That
' write's callback hands its result to fncPostaviVrednost, which starts an asynchronous read when
' the write returned the single byte &H6. The read's callback then raises the event with the reply
' bytes. Write and read failures become one-byte status codes raised through the same event, and
' their messages are appended to a log file; handlers run on the callback thread.
Imports System.IO
Imports System.IO.Ports

Public NotInheritable Class clsSerijskiPortBajt
    Implements IDisposable

    ''' <summary>
    ''' Carries either a one-byte status code or the 20-byte reply buffer from fncCitajOdgovor, so
    ''' subscribers can tell them apart by length.
    ''' </summary>
    Public Event ProcitanaVrednost(ByVal sender As Object, ByVal e As clsVagaDogadjajiPodatak)
    Private Delegate Function fncDelegatZaCitanje() As Byte()
    Private Delegate Function fncDelegatZaUpisNaPort(ByVal bytPodaci() As Byte) As Byte()

    ''' <summary>
    ''' These are kept as fields because each callback must call EndInvoke on the same delegate
    ''' instance that began the call.
    ''' </summary>
    Private ReadOnly DelegatZaCitanjeSaPorta As fncDelegatZaCitanje = AddressOf fncCitajOdgovor
    Private ReadOnly DelegatZaUpisNaPort As fncDelegatZaUpisNaPort = AddressOf fncUpisiNaPort
    Private ReadOnly SPortVaga As SerialPort
    Public Sub New(ByVal intBrzinaKomunikacije As Int32, ByVal intDataBits As Int32, ByVal StopBitova As System.IO.Ports.StopBits, ByVal intReadTimeOut As Integer, ByVal intWriteTimeOut As Integer, ByVal Parnost As Parity, ByVal TipKomunikacije As System.IO.Ports.Handshake, ByVal strKojiPort As String)
        ' The port is only configured here; UpisiNaPort opens it on first use.
        SPortVaga = New SerialPort With {
            .BaudRate = intBrzinaKomunikacije,
            .DataBits = intDataBits,
            .StopBits = StopBitova,
            .ReadTimeout = intReadTimeOut,
            .WriteTimeout = intWriteTimeOut,
            .Parity = Parnost,
            .Handshake = TipKomunikacije,
            .PortName = strKojiPort
        }
    End Sub
    Private Delegate Function fncUpisiVrednost(ByVal bytBajtoviZaUpis As Byte()) As Byte()
    ''' <summary>
    ''' Event handlers run inside this call on the callback thread, so their exceptions are logged
    ''' here rather than escaping that thread.
    ''' </summary>
    Private Sub VrednostIzDrugeNiti(ByVal bytPodaci As Byte())
        Dim Vrednost As New fncUpisiVrednost(AddressOf fncPostaviVrednost)
        Try
            Vrednost.Invoke(bytPodaci)
        Catch niz As InvalidOperationException
            ' The trailing number identifies which handler wrote the log entry; numbers 1 to 18
            ' are each used once in this class.
            UpisiDoneto(niz.Message & vbNewLine & "1")
        Catch ioe As IOException
            UpisiDoneto(ioe.Message & vbNewLine & "2")
        Catch ex As Exception
            UpisiDoneto(ex.Message & vbNewLine & "3")
        End Try
    End Sub
    Private Sub OtvoriPort()
        Try
            ' Open failures are only logged, so UpisiNaPort still writes, and the closed port then
            ' yields status &H7.
            If Not SPortVaga.IsOpen Then
                SPortVaga.Open()
            End If
        Catch UnA As UnauthorizedAccessException
            UpisiDoneto(UnA.Message & vbNewLine & "4")
        Catch AzN As ArgumentNullException
            UpisiDoneto(AzN.Message & vbNewLine & "5")
        Catch IoE As IOException
            UpisiDoneto(IoE.Message & vbNewLine & "6")
        Catch ex As Exception
            UpisiDoneto(ex.Message & vbNewLine & "7")
        End Try
    End Sub
    Public Sub ZatvoriPort()
        Try
            If SPortVaga.IsOpen Then
                SPortVaga.Close()
            End If
        Catch Una As UnauthorizedAccessException
            UpisiDoneto(Una.Message & vbNewLine & "8")
        Catch IoE As IOException
            UpisiDoneto(IoE.Message & vbNewLine & "9")
        End Try
    End Sub
    ''' <summary>
    ''' On success the buffer is always 20 bytes, and positions not filled stay zero; &amp;HFA in
    ''' the first byte means nothing was waiting. Errors replace it with one byte: &amp;H7 invalid
    ''' operation, &amp;H9 timeout, &amp;HA null reference, &amp;HB I/O.
    ''' </summary>
    Private Function fncCitajOdgovor() As Byte()
        Dim intVelicinaZaCitanje As Integer
        Dim bytZaCitanje(19) As Byte
        Try
            ' Example: with 45 bytes waiting, (45 \ 20 - 1) * 20 = 20 bytes are discarded and 25
            ' remain, the next 20 are kept and 5 stay queued; with 30 waiting nothing is discarded
            ' and 10 stay queued.
            intVelicinaZaCitanje = SPortVaga.BytesToRead
            ' Replies to commands sent in a row wait together: the older whole replies are passed over, and
            ' no read takes more than the buffer holds.
            If intVelicinaZaCitanje > 20 Then intVelicinaZaCitanje -= SPortVaga.Read(New Byte(intVelicinaZaCitanje) {}, 0, (intVelicinaZaCitanje \ 20 - 1) * 20)
            If Not intVelicinaZaCitanje = 0 Then
                SPortVaga.Read(bytZaCitanje, 0, Math.Min(intVelicinaZaCitanje, 20))
                ' A short reply waits 200 ms for the rest and appends it without passing index 19:
                ' 12 bytes fill positions 0 to 11, then at most 8 more fill 12 to 19.
                If intVelicinaZaCitanje < 20 Then
                    System.Threading.Thread.Sleep(200)
                    Dim intNewOffset As Integer = intVelicinaZaCitanje
                    intVelicinaZaCitanje = SPortVaga.BytesToRead
                    SPortVaga.Read(bytZaCitanje, intNewOffset, Math.Min(intVelicinaZaCitanje, 20 - intNewOffset))
                End If
            Else
                bytZaCitanje(0) = &HFA
            End If
        Catch inv As InvalidOperationException
            UpisiDoneto(inv.Message & vbNewLine & "10")
            ReDim bytZaCitanje(0)
            bytZaCitanje(0) = &H7
        Catch tot As TimeoutException
            UpisiDoneto(tot.Message & vbNewLine & "11")
            ReDim bytZaCitanje(0)
            bytZaCitanje(0) = &H9
        Catch ex As NullReferenceException
            UpisiDoneto(ex.Message & vbNewLine & "12")
            ReDim bytZaCitanje(0)
            bytZaCitanje(0) = &HA
        Catch ex As IOException
            UpisiDoneto(ex.Message & vbNewLine & "13")
            ReDim bytZaCitanje(0)
            bytZaCitanje(0) = &HB
        End Try
        Return bytZaCitanje
    End Function
    ''' <summary>
    ''' Returns &amp;H6 after writing the whole array, &amp;H7 if the port is not open and &amp;H8
    ''' on timeout; other exceptions are rethrown by EndInvoke in GotovoPisanje.
    ''' </summary>
    Private Function fncUpisiNaPort(ByVal bytNizZaUpis() As Byte) As Byte()
        Dim bytVraceno(0) As Byte
        Try
            SPortVaga.Write(bytNizZaUpis, 0, bytNizZaUpis.Count)
            bytVraceno(0) = &H6
        Catch inV As InvalidOperationException
            UpisiDoneto(inV.Message & vbNewLine & "14")
            bytVraceno(0) = &H7
        Catch toe As TimeoutException
            UpisiDoneto(toe.Message & vbNewLine & "15")
            bytVraceno(0) = &H8
        End Try
        Return bytVraceno
    End Function
    Public Sub UpisiNaPort(ByVal bytKomanda() As Byte)
        If Not SPortVaga.IsOpen Then
            OtvoriPort()
        End If
        ' Returns at once; the result arrives later through the event, after GotovoPisanje runs on
        ' another thread.
        DelegatZaUpisNaPort.BeginInvoke(bytKomanda, AddressOf GotovoPisanje, Nothing)
    End Sub
    Private Sub CitajSaPorta()
        DelegatZaCitanjeSaPorta.BeginInvoke(AddressOf GotovoCitanje, Nothing)
    End Sub
    Private Sub GotovoPisanje(ByVal PisanjeRezultat As IAsyncResult)
        Dim bytVraceno() As Byte
        Try
            bytVraceno = DelegatZaUpisNaPort.EndInvoke(PisanjeRezultat)
        Catch ex As Exception
            UpisiDoneto(ex.Message & vbNewLine & "18")
            ReDim bytVraceno(0)
            bytVraceno(0) = &H7
        End Try
        ' A missing result counts as a successful write, so the read still follows.
        If bytVraceno Is Nothing Then
            ReDim bytVraceno(0)
            bytVraceno(0) = &H6
        End If
        VrednostIzDrugeNiti(bytVraceno)
    End Sub
    Private Sub GotovoCitanje(ByVal CekanjeRezultat As IAsyncResult)
        Dim bytVraceno() As Byte
        Try
            ' Exceptions that fncCitajOdgovor does not catch arrive here: I/O as &H7 and anything
            ' else as &H8, the same bytes the write side uses for other failures.
            bytVraceno = DelegatZaCitanjeSaPorta.EndInvoke(CekanjeRezultat)
        Catch IoE As IOException
            UpisiDoneto(IoE.Message & vbNewLine & "16")
            ReDim bytVraceno(0)
            bytVraceno(0) = &H7
        Catch ex As Exception
            UpisiDoneto(ex.Message & vbNewLine & "17")
            ReDim bytVraceno(0)
            bytVraceno(0) = &H8
        End Try
        VrednostIzDrugeNiti(bytVraceno)
    End Sub
    Private Function fncPostaviVrednost(ByVal bytNizbatova As Byte()) As Byte()
        ' The one-byte write result &H6 starts the read. Every other value, including error codes
        ' and replies from the scale that begin with &H6, reaches subscribers.
        If bytNizbatova.Length = 1 AndAlso bytNizbatova(0) = &H6 Then
            CitajSaPorta()
            Return Nothing
        Else
            Dim args As New clsVagaDogadjajiPodatak()
            args.PodatakSaVageNizBajtova = bytNizbatova
            RaiseEvent ProcitanaVrednost(Me, args)
            Return bytNizbatova
        End If
    End Function
    Private Sub UpisiDoneto(ByVal strDonetTekst As String)
        ' Appends to a fixed file name relative to the current directory, with a blank line after
        ' each entry.
        Dim infoFajla As New System.IO.FileInfo("SerijskiPortBajt.txt")
        Dim writer As System.IO.StreamWriter
        If Len(strDonetTekst) = 0 Then
            strDonetTekst = "Nepoznata greska."
        End If
        writer = infoFajla.AppendText()
        writer.WriteLine(strDonetTekst)
        writer.WriteLine()
        writer.Dispose()
    End Sub
    Private disposedValue As Boolean
    ''' <summary>
    ''' disposedValue turns repeated calls into no-ops; with no finalizer, cleanup happens only
    ''' through Dispose().
    ''' </summary>
    Private Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                ZatvoriPort()
                SPortVaga.Dispose()
            End If

            disposedValue = True
        End If
    End Sub
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
        Dispose(True)
    End Sub
End Class
