' Drives a scale over a serial port with a byte protocol. A timer polls for a reading, and each
' command is a two-byte frame of address byte plus command letter. The reply comes back through
' the port's ProcitanaVrednost event, where it is parsed and passed on through ProcitanaKolicina;
' then either the timer restarts or the next queued command is sent. Only one command is
' outstanding at a time: blnZapocetaKomanda marks that state, and NizKomandi holds the codes of
' commands asked for meanwhile. UkljuciVagu starts polling and IskljuciVagu stops it.
Option Compare Text
Imports System.IO.Ports
Imports System.Timers
Imports System.ComponentModel
Imports System.Threading

Public NotInheritable Class clsEV908L

    Implements IDisposable
    Public Event ProcitanaKolicina(ByVal sender As Object, ByVal e As clsVagaDogadjajiPodatak)
    ''' <summary>
    ''' Pending command codes are 0 tare, 1 zero, 3 reset and 4 reading. The list is also the lock
    ''' object used by the command methods and the queue runner.
    ''' </summary>
    Private ReadOnly NizKomandi As Generic.List(Of Byte)
    Private bytOdgovorvage() As Byte
    Private WithEvents objSerijskiPort As clsSerijskiPortBajt
    ''' <summary>
    ''' True from writing a command until its reply is handled; while it is set, command methods
    ''' append their code to NizKomandi instead of writing to the port.
    ''' </summary>
    Private blnZapocetaKomanda As Boolean
    Private WithEvents Stoperica As New Timers.Timer
    Private ReadOnly intIntervalOsvezavanjaVage As Int32
    ''' <summary>
    ''' The reply handler restarts the timer or drains the queue only while this is True.
    ''' </summary>
    Private blnNastavitiDalje As Boolean
    Private bytAdresaVage As Byte
    Private strStabilnost As String
    Private disposed As Boolean = False

    Public Sub Dispose() Implements IDisposable.Dispose
        Me.Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' The disposed flag is set even when called with disposing False, so any later call releases
    ''' nothing.
    ''' </summary>
    Private Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposed Then
            If disposing Then
                Me.NizKomandi.Clear()
                Me.Stoperica.Dispose()
                Me.objSerijskiPort.Dispose()
            End If
        End If

        Me.disposed = True
    End Sub
    Public Sub New(ByVal intIntervalOsvezavanja As Int32, ByVal intBrzinaKomunikacije As Int32, ByVal bytVagaAdresa As Byte, ByVal strSerijskiPort As String)
        Me.intIntervalOsvezavanjaVage = intIntervalOsvezavanja
        Me.bytAdresaVage = bytVagaAdresa
        ' One stop bit, odd parity and XOn/XOff handshake are fixed here; only speed, port name
        ' and address come from the caller.
        Me.objSerijskiPort = New clsSerijskiPortBajt(intBrzinaKomunikacije, 8, StopBits.One, 2000, 2000, Parity.Odd, Handshake.XOnXOff, strSerijskiPort)
        Me.NizKomandi = New List(Of Byte)
    End Sub
    Public WriteOnly Property AdresaVage() As Byte
        Set(ByVal Value As Byte)
            Me.bytAdresaVage = Value
        End Set
    End Property

    Public Sub UkljuciVagu()
        ' The interval is reapplied on each switch-on, in milliseconds as Timers.Timer takes it.
        Me.Stoperica.Interval = Me.intIntervalOsvezavanjaVage
        Me.Stoperica.Start()
        Me.blnNastavitiDalje = True
    End Sub
    Public Sub IskljuciVagu(ByVal blnZatvoritiPort As Boolean)
        Me.Stoperica.Stop()
        If blnZatvoritiPort Then
            Me.objSerijskiPort.ZatvoriPort()
        End If
        ' Clearing the queue and the outstanding flag lets the first poll after the next
        ' UkljuciVagu be written at once instead of being queued.
        Me.NizKomandi.Clear()
        Me.blnZapocetaKomanda = False
        Me.blnNastavitiDalje = False
    End Sub
    Private Sub Stoperica_Elapsed(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs) Handles Stoperica.Elapsed

        ' The timer is stopped on each tick and restarted only by the reply handler, so the next
        ' poll falls one interval after the previous reply rather than on a fixed clock.
        Me.Stoperica.Stop()
        If Me.NizKomandi.Count = 0 Then
            Me.TrenutniRezultat()
        Else
            Me.UpisiKomanduNaCekanju()
        End If
    End Sub
    Private Sub PromenjenaVrednost()
        ' The flag is cleared before the 250 check, so even a reply that raises no event frees the
        ' port for the next command.
        Me.blnZapocetaKomanda = False
        ' A reply whose first byte is 250 raises no event. Polling goes on only while the scale is
        ' switched on.
        If Me.bytOdgovorvage(0) = 250 Then
            Exit Sub
        End If
        Dim strPodatakSaVage As String = Me.fncProtumaciOdgovor(Me.bytOdgovorvage)
        If IsNumeric(strPodatakSaVage) = True Then

        End If
        Dim eArgs As New clsVagaDogadjajiPodatak With {.PodatakSaVageString = strPodatakSaVage}
        RaiseEvent ProcitanaKolicina(Me, eArgs)
    End Sub

    Private Sub UpisiKomanduNaCekanju()
        SyncLock Me.NizKomandi
            If Me.NizKomandi.Count = 0 Then Exit Sub
            ' Runs the head command. If a command is still outstanding, the called method appends
            ' its code again before the head is removed, so the entry moves to the end instead of
            ' being lost. Unknown codes fall back to a reading.
            Select Case Me.NizKomandi(0)
                Case 0
                    Me.Tara()
                Case 1
                    Me.Nula()
                Case 3
                    Me.ResetMedjuspoja()
                Case 4
                    Me.TrenutniRezultat()
                Case Else
                    Me.TrenutniRezultat()
            End Select
            Me.NizKomandi.RemoveAt(0)
        End SyncLock
    End Sub

    Public Sub TrenutniRezultat()
        SyncLock Me.NizKomandi

            '*** Read measurement result command
            'Command string to the balance: M
            If Me.blnZapocetaKomanda Then
                Me.NizKomandi.Add(4)
                Exit Sub
            End If
            Dim bytKomanda(1) As Byte
            ' The first byte is the address plus 128; for example, address 5 gives 133. CByte
            ' throws OverflowException for an address above 127.
            bytKomanda(0) = CByte(Me.bytAdresaVage + 128)
            bytKomanda(1) = 77
            Me.blnZapocetaKomanda = True
            Me.objSerijskiPort.UpisiNaPort(bytKomanda)
        End SyncLock
    End Sub

    Public Sub Tara()
        SyncLock Me.NizKomandi
            '*** Tare command
            'Command string to the balance: T
            If Me.blnZapocetaKomanda Then
                Me.NizKomandi.Add(0)
                Exit Sub
            End If
            Dim bytKomanda(1) As Byte
            bytKomanda(0) = CByte(Me.bytAdresaVage + 128)
            bytKomanda(1) = 84
            Me.blnZapocetaKomanda = True
            Me.objSerijskiPort.UpisiNaPort(bytKomanda)
        End SyncLock
    End Sub

    Public Sub Nula()
        '*** Zero command
        'Command string to the balance: O
        If Me.blnZapocetaKomanda Then
            Me.NizKomandi.Add(1)
            Exit Sub
        End If
        Dim bytKomanda(1) As Byte
        bytKomanda(0) = CByte(Me.bytAdresaVage + 128)
        bytKomanda(1) = 79
        Me.blnZapocetaKomanda = True
        Me.objSerijskiPort.UpisiNaPort(bytKomanda)
    End Sub

    Public Sub ResetMedjuspoja()

    End Sub
    Public Sub UpisiDoneto(ByVal strDonetTekst As String)
        ' The file name is relative, so it resolves against the process's current directory;
        ' AppendText creates the file if it is absent.
        Dim fVaga As New System.IO.FileInfo("EV908L.txt")
        ' Len returns 0 for Nothing as well, so both empty and missing text are replaced.
        If Len(strDonetTekst) = 0 Then
            strDonetTekst = "Nepoznata greska."
        End If

        Dim objUpisFajla As System.IO.StreamWriter
        objUpisFajla = fVaga.AppendText
        objUpisFajla.WriteLine(strDonetTekst)
        ' Each entry is followed by a blank line, which separates entries in the file.
        objUpisFajla.WriteLine()
        objUpisFajla.Dispose()
    End Sub

    ''' <summary>
    ''' Needs a reply of at least 18 bytes, since byte 17 is read. Every '.' becomes ',' in the
    ''' built string; stability comes from byte 17 and the value from characters 4 to 15.
    ''' </summary>
    Public Function fncProtumaciOdgovor(ByVal bytProcitano() As Byte) As String

        Dim strVrati As String = Nothing
        For Each bytZaKonv As Byte In bytProcitano
            If bytZaKonv = 46 Then  '.
                strVrati &= ","
            Else
                strVrati &= Chr(bytZaKonv)
            End If
        Next
        Me.strStabilnost = "Da"
        ' Mid is 1-based, so position 5 of the 8-character string is the bit of value 8. For
        ' example, byte 17 = 12 gives "00001100"; position 5 is "1", so stability stays "Da".
        Dim strNestabilanString As String = Me.fncDajBinarno(CInt(bytProcitano(17)))
        If Mid(strNestabilanString, 5, 1) = "0" Then
            Me.strStabilnost = "Ne"
        Else

            Me.strStabilnost = "Da"
        End If
        ' CSng parses using the current culture, and N1 formats with exactly one decimal and the
        ' culture's group separators.
        Return CSng(Mid(strVrati, 4, 12)).ToString("N1")
    End Function


    ''' <summary>
    ''' Builds binary digits most significant first by repeated Mod 2 and \ 2, then left-pads with
    ''' zeros to 8. For example, 5 gives "101" and then "00000101"; 0 gives "0" and then "00000000".
    ''' A byte argument never yields more than 8 digits.
    ''' </summary>
    Private Function fncDajBinarno( _
            ByVal intBrojDonet As Integer) As String

        Dim intTemp As Integer
        Dim intRezultat As Integer
        Dim strVrati As String = String.Empty

        intTemp = intBrojDonet

        Do
            intRezultat = intTemp Mod 2
            strVrati = intRezultat & strVrati
            intTemp = intTemp \ 2
        Loop Until intTemp = 0


        Dim intDuzina As Integer = Len(strVrati)

        If intDuzina = 8 Then
            fncDajBinarno = strVrati
        Else
            Dim intDuzinaNula As Integer
            intDuzinaNula = 8 - intDuzina
            For intI As Integer = 1 To intDuzinaNula
                strVrati = "0" & strVrati
            Next
            fncDajBinarno = strVrati
        End If
    End Function
    Public ReadOnly Property NastavitiDalje() As Boolean
        Get
            Return Me.blnNastavitiDalje
        End Get

    End Property
    Public ReadOnly Property StabilnostVage() As String
        Get
            Return Me.strStabilnost
        End Get
    End Property


    Private Sub objSerijskiPort_ProcitanaVrednost(ByVal sender As Object, ByVal e As clsVagaDogadjajiPodatak) Handles objSerijskiPort.ProcitanaVrednost
        ' Stored first because PromenjenaVrednost reads the reply from this field.
        Me.bytOdgovorvage = e.PodatakSaVageNizBajtova
        Me.PromenjenaVrednost()
        ' Queued commands are served before polling resumes; the timer restarts only once the
        ' queue is empty.
        If Me.blnNastavitiDalje = True Then
            If Me.NizKomandi.Count = 0 Then
                Me.Stoperica.Start()
            Else
                Me.UpisiKomanduNaCekanju()
            End If
        End If
    End Sub

End Class
