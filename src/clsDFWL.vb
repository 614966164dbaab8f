' Drives a weighing scale over a serial port by sending text commands with an optional two-digit
' address prefix. It turns each reply into a mass, a status message or a serial number and raises
' ProcitanaKolicina with that text. In polled mode a timer sends READ, and the port's reply
' handler parses the reply and may echo it to a second port for an external display. It then
' restarts the timer or sends the next queued command, so only one command is outstanding at a
' time. In continuous mode a BackgroundWorker reads lines in a loop instead. Option Compare Text
' makes every string comparison here case-insensitive.
Option Compare Text

Imports System.IO.Ports
Imports System.Threading
Imports System.Windows.Forms
Imports System.ComponentModel
Imports System.Timers

Public NotInheritable Class clsDFWL
    Implements IDisposable

#Region "Servisi zatvaranje"

    ''' <summary>
    ''' Set after the first Dispose call so that later calls release nothing twice.
    ''' </summary>
    Private disposed As Boolean

    ''' <summary>
    ''' Releases the scale port, the display port, the timer and the worker through the private
    ''' overload.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Pozivanje Dispose metode koja je implementirana

        ' Oslobađanje resursa
        Dispose(True)

        ' Spriječavanje finalizacije
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' Managed objects are released only when disposing is True, which the public Dispose always
    ''' passes. The flag is set on every path, so a second call does nothing.
    ''' </summary>
    Private Sub Dispose(disposing As Boolean)

        If Not disposed Then
            If disposing Then
                strStabilnost = Nothing
                NizKomandi.Clear()
                If Not IsNothing(objSerijskiPort) Then
                    objSerijskiPort.Dispose()
                End If
                If Not IsNothing(objSerijskiPortDisplej) Then
                    objSerijskiPortDisplej.Dispose()
                End If
                If Not IsNothing(Stoperica) Then
                    Stoperica.Dispose()
                End If
                If Not IsNothing(PozadinacPort) Then
                    PozadinacPort.Dispose()
                End If
            End If
        End If
        disposed = True
    End Sub
#End Region

#Region "Događaji"
    ''' <summary>
    ''' Carries the parsed reply text: a mass with a comma decimal, a status message, a serial
    ''' number or a worker's final message. In continuous mode it is raised from the worker's
    ''' progress and completion handlers.
    ''' </summary>
    Public Event ProcitanaKolicina(ByVal sender As Object, ByVal e As clsVagaDogadjajiPodatak)
#End Region

#Region "Različiti"
    ''' <summary>
    ''' FIFO of pending command codes, where 0 is TARE, 1 is ZERO, 3 is CLEAR, 4 is READ and 5 is
    ''' SN. It is also the lock object for sending commands. UpisiKomanduNaCekanju consumes it from
    ''' the front.
    ''' </summary>
    Private ReadOnly NizKomandi As New List(Of Byte)
    ''' <summary>
    ''' Raw text of the last reply, stored by the reply handler just before PromenjenaVrednost reads
    ''' it.
    ''' </summary>
    Private strOdgovorVage As String
    Private WithEvents objSerijskiPort As clsSerijskiPortString

    ''' <summary>
    ''' Port for forwarding readings to an external display. It stays Nothing when the constructor
    ''' gets no settings row, and blnEksterniDisplej guards every use.
    ''' </summary>
    Private WithEvents objSerijskiPortDisplej As clsSerijskiPortString
    ''' <summary>
    ''' True from the moment a command is written until its reply reaches PromenjenaVrednost. While
    ''' it is set, new commands are queued instead of written, so replies cannot interleave.
    ''' </summary>
    Private blnZapocetaKomanda As Boolean
    ''' <summary>
    ''' Polling timer. It is stopped in its own Elapsed handler and restarted only after a reply, so
    ''' polls never overlap.
    ''' </summary>
    Private WithEvents Stoperica As Timers.Timer
    Private ReadOnly intIntervalOsvezavanjaVage As Integer
    ''' <summary>
    ''' Cleared by a fatal reply, by IskljuciVagu or by a finished worker. While False, the reply
    ''' handler neither restarts polling nor sends queued commands.
    ''' </summary>
    Private blnNastavitiDalje As Boolean
    Private ReadOnly blnEksterniDisplej As Boolean
    ''' <summary>
    ''' Inclusive range of readings that may be forwarded to the display. A pair summing to zero,
    ''' such as 0 and 0, disables the check.
    ''' </summary>
    Private ReadOnly intOpsegDonjaGranica As Integer
    Private ReadOnly intOpsegGornjaGranica As Integer
    ''' <summary>
    ''' Prepended to every command: either empty or two digits.
    ''' </summary>
    Private Property strAdresa As String
    Private WithEvents PozadinacPort As System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Selects the BackgroundWorker read loop instead of timer polling.
    ''' </summary>
    Private ReadOnly blnStalanPrenos As Boolean

    ''' <summary>
    ''' Count of consecutive retryable failures. When it is already 5, the next such failure stops
    ''' polling and resets it to 0, so the sixth failure in a row is fatal.
    ''' </summary>
    Private intCekaoPuta As Integer
    ''' <summary>
    ''' Stability of the last mass reply: "Da", "Ne", "&gt;" or "&lt;". It is Nothing before the
    ''' first mass reply.
    ''' </summary>
    Private strStabilnost As String

    ''' <summary>
    ''' Builds the wrappers but opens no port; UkljuciVagu opens them later. The display port is
    ''' built only when a row is given, from its Brzina, BrojBitova, BrojStopBitova, Port and
    ''' Parnost columns. The Instanciran flags copy the wrappers' InstanciranPort values.
    ''' </summary>
    Public Sub New(ByVal intIntervalOsvezavanja As Int32, ByVal intBrzinaKomunikacije As Int32, ByVal strKomPort As String, ByVal intBrojBitova As Int32, ByVal intStopBitova As Int32, ByVal intParnost As Int32, ByVal dtrPodesavanjeDispleja As DataRow, ByVal intOpsegOd As Int32, ByVal intOpsegDo As Int32, ByVal bytAdresaVage As Byte, ByVal blnKontinualanPrenos As Boolean)
        intIntervalOsvezavanjaVage = intIntervalOsvezavanja
        objSerijskiPort = New clsSerijskiPortString(intBrzinaKomunikacije, intBrojBitova, intStopBitova, 2000, 2000, strKomPort, intParnost, False)
        _InstanciranaVaga = objSerijskiPort.InstanciranPort
        If Not IsNothing(dtrPodesavanjeDispleja) Then
            blnEksterniDisplej = True
            objSerijskiPortDisplej = New clsSerijskiPortString(CInt(dtrPodesavanjeDispleja("Brzina")), CInt(dtrPodesavanjeDispleja("BrojBitova")), CInt(dtrPodesavanjeDispleja("BrojStopBitova")), 2000, 2000, CStr(dtrPodesavanjeDispleja("Port")), CInt(dtrPodesavanjeDispleja("Parnost")), True)
            _InstanciranDisplej = objSerijskiPortDisplej.InstanciranPort
        End If
        Stoperica = New Timers.Timer
        PozadinacPort = New BackgroundWorker With {.WorkerReportsProgress = True, .WorkerSupportsCancellation = True}
        intOpsegDonjaGranica = intOpsegOd
        intOpsegGornjaGranica = intOpsegDo
        blnStalanPrenos = blnKontinualanPrenos
        Adresa(bytAdresaVage)
    End Sub

    ''' <summary>
    ''' An address of 255 means no address: commands go out bare, and replies are not stripped in
    ''' fncProtumaciOdgovor. Single-digit addresses are zero-padded, so 7 gives "07", while 12 is
    ''' used as "12".
    ''' </summary>
    Public Sub Adresa(ByVal bytAdresa As Byte)
        If bytAdresa = 255 Then
            strAdresa = String.Empty
        Else
            If Len(bytAdresa.ToString) = 1 Then
                strAdresa = String.Format("0{0}", bytAdresa)
            Else
                strAdresa = bytAdresa
            End If
        End If
    End Sub

    ''' <summary>
    ''' Non-numeric text is always out of range. With bounds 10 and 500, a reply "250" is in range
    ''' and "600" is not.
    ''' </summary>
    Private Function fncDaLiJeUOpsegu(ByVal strOdgovorVageOpseg As String) As Boolean
        If (intOpsegDonjaGranica + intOpsegGornjaGranica = 0) Then
            Return True
        End If

        If IsNumeric(strOdgovorVageOpseg) Then
            Select Case CInt(strOdgovorVageOpseg)
                Case intOpsegDonjaGranica To intOpsegGornjaGranica
                    Return True
                Case Else
                    Return False
            End Select
        Else
            Return False
        End If
    End Function

#End Region

    ''' <summary>
    ''' In continuous mode only the scale port is opened before the worker starts. The display,
    ''' timer and continue flags are left untouched. In polled mode without the timer, polling
    ''' begins only once some command's reply arrives, because the reply handler then starts the
    ''' timer.
    ''' </summary>
    Public Sub UkljuciVagu(blnStartovatiStopericu As Boolean)
        objSerijskiPort.OtvoriPort()
        If blnStalanPrenos Then
            PozadinacPort.RunWorkerAsync()
            Exit Sub
        End If

        If blnEksterniDisplej = True Then
            objSerijskiPortDisplej.OtvoriPort()
        End If

        Stoperica.Interval = intIntervalOsvezavanjaVage

        If blnStartovatiStopericu = True Then
            Stoperica.Start()
        Else
            'ništa
        End If

        blnNastavitiDalje = True
        objSerijskiPort.NastavitiDalje = True
        If blnEksterniDisplej = True Then
            objSerijskiPortDisplej.NastavitiDalje = True
        End If
    End Sub
    ''' <summary>
    ''' Continuous mode ignores blnZatvoritiPort and always closes the scale port. Polled mode stops
    ''' the timer and clears the queue and both flags. This lets a later UkljuciVagu start with no
    ''' command pending, even if a reply was lost.
    ''' </summary>
    Public Sub IskljuciVagu(blnZatvoritiPort As Boolean)
        If blnStalanPrenos Then
            Try
                ' While the worker runs, this asks it to stop and waits 500 ms before the port is
                ' closed.
                If PozadinacPort.IsBusy Then
                    PozadinacPort.CancelAsync()
                    Thread.Sleep(500)
                End If
                objSerijskiPort.ZatvoriPort()
            Catch ex As Exception
                MessageBox.Show("Greška kod zatvaranja" & ex.Message)
            End Try
            Exit Sub
        End If

            Stoperica.Stop()
        If blnZatvoritiPort Then
            objSerijskiPort.ZatvoriPort()
            If blnEksterniDisplej = True Then
                objSerijskiPortDisplej.ZatvoriPort()
            End If
        End If


        NizKomandi.Clear()

        objSerijskiPort.NastavitiDalje = False
        If blnEksterniDisplej = True Then
            objSerijskiPortDisplej.NastavitiDalje = False
        End If

        blnNastavitiDalje = False
        blnZapocetaKomanda = False
    End Sub

    ''' <summary>
    ''' The timer stops before anything is sent, so a slow reply cannot let ticks pile up. It sends
    ''' a poll when the queue is empty, or the oldest queued command otherwise.
    ''' </summary>
    Private Sub Stoperica_Elapsed(ByVal sender As System.Object, ByVal e As System.Timers.ElapsedEventArgs) Handles Stoperica.Elapsed
        Stoperica.Stop()
        If NizKomandi.Count = 0 Then
            TrenutniRezultat()
        Else
            UpisiKomanduNaCekanju()
        End If
    End Sub

    ''' <summary>
    ''' The pending flag is cleared first so the next command may be written. The forward to the
    ''' display uses the continue flag as parsing just set it.
    ''' </summary>
    Private Sub PromenjenaVrednost()
        Dim strProtumacenOdgovor As String
        Dim strDispleyString As String
        Dim clsDogadjaj As clsVagaDogadjajiPodatak
        blnZapocetaKomanda = False

        strProtumacenOdgovor = fncProtumaciOdgovor(strOdgovorVage)

        If blnEksterniDisplej = True And blnNastavitiDalje = True Then
            If fncDaLiJeUOpsegu(strProtumacenOdgovor) Then
                ' With an address, the two echoed address characters are dropped before display. A
                ' raw "07XYZ" becomes "XYZ".
                If Len(strAdresa) = 0 Then
                    strDispleyString = strOdgovorVage
                Else
                    strDispleyString = Mid(strOdgovorVage, 3)
                End If

                objSerijskiPortDisplej.UpisiNaPort(strDispleyString & vbCrLf)
            End If
        End If

        clsDogadjaj = New clsVagaDogadjajiPodatak
        With clsDogadjaj
            .PodatakSaVageString = strProtumacenOdgovor
        End With

        RaiseEvent ProcitanaKolicina(Me, clsDogadjaj)

    End Sub

    ''' <summary>
    ''' Dispatches the front code and then removes it. If a command is still outstanding, the
    ''' dispatched method appends its code again, because SyncLock is re-entrant on the same thread.
    ''' RemoveAt(0) then drops the front, so that command moves to the back instead of being lost.
    ''' Code 2 and any unlisted code fall back to READ.
    ''' </summary>
    Private Sub UpisiKomanduNaCekanju()
        SyncLock NizKomandi
            If NizKomandi.Count = 0 Then
                Exit Sub
            End If

            Select Case NizKomandi(0)
                Case 0I
                    Tara()

                Case 1I
                    Nula()

                Case 3I
                    ResetMedjuspoja()

                Case 4I
                    TrenutniRezultat()

                Case 5I
                    SerijskiBroj()

                Case Else
                    TrenutniRezultat()
            End Select
            NizKomandi.RemoveAt(0)
        End SyncLock
    End Sub
    ''' <summary>
    ''' With address 7 this writes "07READ" followed by CR LF. If a command is outstanding it only
    ''' queues code 4.
    ''' </summary>
    Private Sub TrenutniRezultat()
        SyncLock NizKomandi
            If blnZapocetaKomanda Then
                NizKomandi.Add(4I)
                Exit Sub
            End If

            objSerijskiPort.UpisiNaPort(String.Concat(strAdresa, "READ", vbCrLf))
            blnZapocetaKomanda = True
        End SyncLock
    End Sub
    ''' <summary>
    ''' Writes TARE, or queues code 0 while a reply is awaited.
    ''' </summary>
    Public Sub Tara()
        SyncLock NizKomandi

            If blnZapocetaKomanda Then
                NizKomandi.Add(0I)
                Exit Sub
            End If
            objSerijskiPort.UpisiNaPort(String.Concat(strAdresa, "TARE", vbCrLf))
            blnZapocetaKomanda = True

        End SyncLock
    End Sub

    ''' <summary>
    ''' Writes ZERO, or queues code 1 while a reply is awaited.
    ''' </summary>
    Public Sub Nula()

        If blnZapocetaKomanda Then
            NizKomandi.Add(1I)
            Exit Sub
        End If

        objSerijskiPort.UpisiNaPort(String.Concat(strAdresa, "ZERO", vbCrLf))
        blnZapocetaKomanda = True

    End Sub

    ''' <summary>
    ''' Writes CLEAR, or queues code 3 while a reply is awaited.
    ''' </summary>
    Public Sub ResetMedjuspoja()

        If blnZapocetaKomanda Then
            NizKomandi.Add(3I)
            Exit Sub
        End If
        objSerijskiPort.UpisiNaPort(String.Concat(strAdresa, "CLEAR", vbCrLf))
        blnZapocetaKomanda = True

    End Sub
    ''' <summary>
    ''' Writes SN, or queues code 5 while a reply is awaited.
    ''' </summary>
    Public Sub SerijskiBroj()
        If blnZapocetaKomanda Then
            NizKomandi.Add(5I)
            Exit Sub
        End If
        objSerijskiPort.UpisiNaPort(String.Concat(strAdresa, "SN", vbCrLf))
        blnZapocetaKomanda = True
    End Sub
    ''' <summary>
    ''' With an address, replies longer than three characters lose their first two: "07ABCD" becomes
    ''' "ABCD". Classification goes first by an SN prefix, then by length. Each branch sets the
    ''' continue flag on both ports and on the class, and may reset the retry counter.
    ''' </summary>
    Private Function fncProtumaciOdgovor(ByVal strDonetPodatak As String) As String
        If Len(strAdresa) <> 0 Then
            If Len(strDonetPodatak) > 3 Then
                strDonetPodatak = Mid(strDonetPodatak, 3, Len(strDonetPodatak) - 2)
            End If
        End If


        ' Checked before the length switch, so a 13-character reply starting with SN is returned
        ' here with polling kept on. Only other 13-character replies reach Case 13, which stops
        ' polling.
        If Mid(strDonetPodatak, 1, 2) = "SN" Then 'serijski broj
            objSerijskiPort.NastavitiDalje = True
            If blnEksterniDisplej = True Then
                objSerijskiPortDisplej.NastavitiDalje = True
            End If
            blnNastavitiDalje = True
            intCekaoPuta = 0
            Return strDonetPodatak

        End If

            ' Length 2 is an acknowledgement, 4 a short mass, 3 a status code, 5 an ERR code and
            ' 13 a serial-number reply. Every other length falls through to mass parsing after the
            ' Select.
            Select Case Len(strDonetPodatak)
                Case 2
                    objSerijskiPort.NastavitiDalje = True
                    If blnEksterniDisplej = True Then
                        objSerijskiPortDisplej.NastavitiDalje = True
                    End If
                    blnNastavitiDalje = True
                    intCekaoPuta = 0
                    Return "Komanda izvršena."

                Case 4 ' od komande "READ", do mmanja od 100
                    objSerijskiPort.NastavitiDalje = True
                    If blnEksterniDisplej = True Then
                        objSerijskiPortDisplej.NastavitiDalje = True
                    End If
                    blnNastavitiDalje = True
                    intCekaoPuta = 0
                    Return fncVratiMasu(strDonetPodatak)


                ' Ne1, NOP, NLE and unknown codes stop polling. Ne2 and TOT are retried. TPE
                ' returns its message and leaves every flag and counter as they were.
                Case 3
                    Select Case strDonetPodatak
                        Case "Ne1"
                            objSerijskiPort.NastavitiDalje = False
                            If blnEksterniDisplej = True Then
                                objSerijskiPortDisplej.NastavitiDalje = False
                            End If
                            blnNastavitiDalje = False

                            Return "Port je zatvoren."

                        Case "Ne2"
                            ' The first five Ne2 replies keep the scale polling but set the
                            ' display's flag to False. The sixth in a row stops everything and
                            ' resets the counter.
                            If intCekaoPuta = 5 Then
                                objSerijskiPort.NastavitiDalje = False
                                If blnEksterniDisplej = True Then
                                    objSerijskiPortDisplej.NastavitiDalje = False
                                End If
                                blnNastavitiDalje = False
                                intCekaoPuta = 0
                                Return "Isteklo je vreme čekanja."
                            Else
                                objSerijskiPort.NastavitiDalje = True
                                If blnEksterniDisplej = True Then
                                    objSerijskiPortDisplej.NastavitiDalje = False
                                End If
                                blnNastavitiDalje = True
                                intCekaoPuta += 1
                                ' The Integer 0 is converted to the string "0", so the caller sees
                                ' a zero reading.
                                Return 0
                            End If

                        Case "NOP"
                            objSerijskiPort.NastavitiDalje = False
                            If blnEksterniDisplej = True Then
                                objSerijskiPortDisplej.NastavitiDalje = False
                            End If
                            blnNastavitiDalje = False
                            Return "Ne postoji serijski port."

                        Case "TOT"


                            ' TOT follows the same five-retry rule as Ne2, but returns the timeout
                            ' message on every attempt.
                            If intCekaoPuta = 5 Then
                                objSerijskiPort.NastavitiDalje = False
                                If blnEksterniDisplej = True Then
                                    objSerijskiPortDisplej.NastavitiDalje = False
                                End If
                                blnNastavitiDalje = False
                                intCekaoPuta = 0
                                Return "Isteklo je vreme čekanja."
                            Else
                                objSerijskiPort.NastavitiDalje = True
                                If blnEksterniDisplej = True Then
                                    objSerijskiPortDisplej.NastavitiDalje = False
                                End If
                                blnNastavitiDalje = True
                                intCekaoPuta += 1
                                Return "Isteklo je vreme čekanja."
                            End If

                        Case "NLE"
                            objSerijskiPort.NastavitiDalje = False
                            If blnEksterniDisplej = True Then
                                objSerijskiPortDisplej.NastavitiDalje = False
                            End If
                            blnNastavitiDalje = False
                            Return "Nulti podatak."

                        Case "TPE"
                            Return "Izvršavanje prekinuto."

                        Case Else
                            objSerijskiPort.NastavitiDalje = False
                            If blnEksterniDisplej = True Then
                                objSerijskiPortDisplej.NastavitiDalje = False
                            End If
                            blnNastavitiDalje = False
                            Return "Nepoznat odgovor."
                    End Select
                ' Five-character replies are looked up as ERR codes.
                Case 5 'bilo kakva geška
                    Return fncAnalizirajOdgovor(strDonetPodatak)

                Case 13 'odgovor na komandu serijski broj
                    objSerijskiPort.NastavitiDalje = False
                    If blnEksterniDisplej = True Then
                        objSerijskiPortDisplej.NastavitiDalje = False
                    End If
                    blnNastavitiDalje = False
                    Return fncSerijskiBroj(strDonetPodatak)
            End Select
            ' Replies of any other length are read as a full mass line, and the retry counter is
            ' reset. A 17-character line with an address is 15 characters here and ends up at this
            ' point.
            objSerijskiPort.NastavitiDalje = True
            If blnEksterniDisplej = True Then
                objSerijskiPortDisplej.NastavitiDalje = True
            End If
            blnNastavitiDalje = True
            intCekaoPuta = 0
            Return fncVratiMasu(strDonetPodatak)

    End Function

    Private Function fncSerijskiBroj(ByVal strProcitano As String) As String
        Return strProcitano

    End Function
    Public ReadOnly Property InstanciranaVaga() As Boolean
        Get
            Return _InstanciranaVaga
        End Get
    End Property

    Public ReadOnly Property InstanciranDisplej() As Boolean
        Get
            Return _InstanciranDisplej
        End Get
    End Property

    ''' <summary>
    ''' False after a fatal reply, after IskljuciVagu or after the worker ends with a message.
    ''' </summary>
    Public ReadOnly Property NastavitiDalje() As Boolean
        Get
            Return blnNastavitiDalje
        End Get
    End Property

    ''' <summary>
    ''' Set by fncVratiMasu from the first two characters of the last mass reply.
    ''' </summary>
    Public ReadOnly Property StabilnostVage() As String
        Get
            Return strStabilnost
        End Get
    End Property

    Private Function fncVratiMasu(ByVal strPodatakSaVage As String) As String

        Dim strProcitano As String

        ' ST maps to "Da", OL to ">" and UL to "<". US and any other prefix map to "Ne".
        Select Case Mid(strPodatakSaVage, 1, 2)
            Case "ST"
                strStabilnost = "Da"
            Case "US"
                strStabilnost = "Ne"
            Case "OL"
                strStabilnost = ">"
            Case "UL"
                strStabilnost = "<"
            Case Else
                strStabilnost = "Ne"
        End Select

        ' The weight is taken from characters 7 to 14, or from the whole of a four-character short
        ' reply, trimmed. If those read "  12.500", the result is "12,500". The point becomes a
        ' comma for the local decimal format.
        strProcitano = Trim(If(Len(strPodatakSaVage) = 4, strPodatakSaVage, Mid(strPodatakSaVage, 7, 8)))
        strProcitano = Replace(strProcitano, ".", ",")

        Return strProcitano
    End Function

    Private _InstanciranaVaga As Boolean
    Private _InstanciranDisplej As Boolean
    ''' <summary>
    ''' The result is set by assigning to the function name. ERR01, ERR02, ERR04 and unknown codes
    ''' share the retry counter. From 0, five such replies raise it to 5, and the sixth stops
    ''' polling and resets it. ERR03, ERR05 and ERR06 always keep polling and leave the counter
    ''' alone.
    ''' </summary>
    Private Function fncAnalizirajOdgovor(ByVal strPitanje As String) As String

        Select Case Mid(strPitanje, 1, 5)

            Case "ERR01"
                If intCekaoPuta = 5 Then
                    intCekaoPuta = 0
                    fncAnalizirajOdgovor = "Pogrešan format komande."
                    objSerijskiPort.NastavitiDalje = False
                    If blnEksterniDisplej = True Then
                        objSerijskiPortDisplej.NastavitiDalje = False
                    End If
                    blnNastavitiDalje = False
                Else
                    intCekaoPuta += 1
                    fncAnalizirajOdgovor = "Pogrešan format komande."
                    objSerijskiPort.NastavitiDalje = True
                    If blnEksterniDisplej = True Then
                        objSerijskiPortDisplej.NastavitiDalje = True
                    End If
                    blnNastavitiDalje = True
                End If


            Case "ERR02"

                If intCekaoPuta = 5 Then
                    intCekaoPuta = 0
                    fncAnalizirajOdgovor = "Greška u parametru."
                    objSerijskiPort.NastavitiDalje = False
                    If blnEksterniDisplej = True Then
                        objSerijskiPortDisplej.NastavitiDalje = False
                    End If
                    blnNastavitiDalje = False
                Else
                    intCekaoPuta += 1
                    fncAnalizirajOdgovor = "Greška u parametru."
                    objSerijskiPort.NastavitiDalje = True
                    If blnEksterniDisplej = True Then
                        objSerijskiPortDisplej.NastavitiDalje = True
                    End If
                    blnNastavitiDalje = True
                End If

            Case "ERR03"
                fncAnalizirajOdgovor = "Komanda nije dozvoljena."
                objSerijskiPort.NastavitiDalje = True
                If blnEksterniDisplej = True Then
                    objSerijskiPortDisplej.NastavitiDalje = True
                End If
                blnNastavitiDalje = True

            Case "ERR04"

                If intCekaoPuta = 5 Then
                    intCekaoPuta = 0
                    fncAnalizirajOdgovor = "Poslata je nepostojeća komanda."
                    objSerijskiPort.NastavitiDalje = False
                    If blnEksterniDisplej = True Then
                        objSerijskiPortDisplej.NastavitiDalje = False
                    End If
                    blnNastavitiDalje = False
                Else
                    intCekaoPuta += 1
                    fncAnalizirajOdgovor = "Poslata je nepostojeća komanda."
                    objSerijskiPort.NastavitiDalje = True
                    If blnEksterniDisplej = True Then
                        objSerijskiPortDisplej.NastavitiDalje = True
                    End If
                    blnNastavitiDalje = True
                End If
            Case "ERR05"
                fncAnalizirajOdgovor = "Greška u odgovoru indikatora."
                objSerijskiPort.NastavitiDalje = True
                If blnEksterniDisplej = True Then
                    objSerijskiPortDisplej.NastavitiDalje = True
                End If
                blnNastavitiDalje = True

            Case "ERR06"
                fncAnalizirajOdgovor = "Greška u komandnoj sumi."
                objSerijskiPort.NastavitiDalje = True
                If blnEksterniDisplej = True Then
                    objSerijskiPortDisplej.NastavitiDalje = True
                End If
                blnNastavitiDalje = True

            Case Else
                If intCekaoPuta = 5 Then
                    intCekaoPuta = 0
                    fncAnalizirajOdgovor = "Nepoznat odgovor."
                    objSerijskiPort.NastavitiDalje = False
                    If blnEksterniDisplej = True Then
                        objSerijskiPortDisplej.NastavitiDalje = False
                    End If
                    blnNastavitiDalje = False
                Else
                    intCekaoPuta += 1
                    fncAnalizirajOdgovor = "Nepoznat odgovor."
                    objSerijskiPort.NastavitiDalje = True
                    If blnEksterniDisplej = True Then
                        objSerijskiPortDisplej.NastavitiDalje = True
                    End If
                    blnNastavitiDalje = True
                End If
        End Select
    End Function

    ''' <summary>
    ''' After processing, if polling may continue, an empty queue restarts the timer. A non-empty
    ''' queue sends the next command at once, so queued commands run back to back before the next
    ''' poll. After a fatal reply neither happens, and the scale stays idle until UkljuciVagu.
    ''' </summary>
    Private Sub objSerijskiPort_ProcitanaVrednost(sender As Object, e As clsVagaDogadjajiPodatak) Handles objSerijskiPort.ProcitanaVrednost
        strOdgovorVage = e.PodatakSaVageString
        PromenjenaVrednost()
        If blnNastavitiDalje = False Then
            Exit Sub
        End If

        If NizKomandi.Count = 0 Then
            Stoperica.Start()
        Else
            UpisiKomanduNaCekanju()
        End If
    End Sub

    ''' <summary>
    ''' The loop ends when a read returns Nothing, or when a message is placed in e.Result. A
    ''' Nothing read leaves no result, so the completion handler raises no event.
    ''' </summary>
    Private Sub PozadinacPort_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles PozadinacPort.DoWork
        Dim strProcitanoString As String = ""
        Dim intPogresnieOdgovori As Integer
        Dim intPutaCekao As Integer
        While IsNothing(strProcitanoString) = False
            Try

                If PozadinacPort.CancellationPending Then
                    ' The worker is marked as cancelled, so the completion handler raises no event.
                    e.Cancel = True
                    Return
                End If

                strProcitanoString = objSerijskiPort.fncCitajTekstSaPorta()
                ' Only 17-character lines are parsed and reported. ReportProgress hands the parsed
                ' text to PozadinacPort_ProgressChanged.
                If Len(strProcitanoString) = 17 Then
                    PozadinacPort.ReportProgress(1, fncProtumaciOdgovor(strProcitanoString))
                    intPutaCekao = 0
                Else
                    ' A known three-letter status ends the worker with its message. Lines of any
                    ' other length, apart from 17, are skipped.
                    If Len(strProcitanoString) = 3 Then
                        Select Case strProcitanoString
                            Case "NOP"
                                e.Result = "Ne postoji serijski port."
                                Return

                            Case "TOT"
                                e.Result = "Isteklo je vreme čekanja."
                                Return

                            Case "NLE"
                                e.Result = "Nulti podatak."
                                Return

                            Case "TPE"
                                e.Result = "Izvršavanje prekinuto."
                                Return

                            Case Else
                                ' This counter is never reset, so any five unknown three-letter
                                ' codes end the worker, even with valid lines in between.
                                intPogresnieOdgovori += 1
                                If intPogresnieOdgovori = 5 Then
                                    e.Result = "Nepoznat odgovor."
                                    Return
                                End If
                        End Select
                    End If
                    ' Any line that was read resets the wait counter, so only consecutive
                    ' exceptions count toward the limit.
                    intPutaCekao = 0
                End If


            Catch exTOT As TimeoutException
                ' Timeouts and other exceptions share one counter. Five in a row raise it to 5,
                ' and the sixth ends the worker with a message.
                If intPutaCekao = 5 Then
                    e.Result = "Isteklo je vreme čekanja."
                    Return
                Else
                    intPutaCekao += 1
                End If

            Catch ex As Exception
                If intPutaCekao = 5 Then
                    e.Result = "Nepoznat odgovor."
                    Return
                Else
                    intPutaCekao += 1
                End If
            End Try

        End While
    End Sub

    ''' <summary>
    ''' UserState holds the text already parsed on the worker thread. BackgroundWorker raises this
    ''' event through the synchronization context captured at RunWorkerAsync, so a Windows Forms
    ''' caller receives it on the UI thread.
    ''' </summary>
    Private Sub PozadinacPort_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles PozadinacPort.ProgressChanged
        Dim clsDogadjaj As clsVagaDogadjajiPodatak

        clsDogadjaj = New clsVagaDogadjajiPodatak
        With clsDogadjaj
            .PodatakSaVageString = e.UserState.ToString
        End With

        RaiseEvent ProcitanaKolicina(Me, clsDogadjaj)
    End Sub

    ''' <summary>
    ''' Only a worker that ended with a message raises the event and clears NastavitiDalje. A
    ''' cancelled run, or one whose loop ended on a Nothing read, raises nothing.
    ''' </summary>
    Private Sub PozadinacPort_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles PozadinacPort.RunWorkerCompleted
        Dim clsDogadjaj As clsVagaDogadjajiPodatak
        If e.Cancelled = False AndAlso IsNothing(e.Result) = False Then
            clsDogadjaj = New clsVagaDogadjajiPodatak
            With clsDogadjaj
                .PodatakSaVageString = e.Result.ToString
            End With
            blnNastavitiDalje = False
            RaiseEvent ProcitanaKolicina(Me, clsDogadjaj)
            Return
        End If

    End Sub

End Class
