' Drives a scale over a serial port with text commands ending in CR LF. A timer sends READ, and
' each reply arriving through the port's ProcitanaVrednost event becomes either a signed mass with
' a comma decimal or a status message, then goes out through ProcitanaKolicina. Only one command
' is outstanding at a time: blnZapocetaKomanda marks it, and NizKomandi keeps the codes of
' commands asked for meanwhile, which the reply handler sends before restarting the timer. Option
' Compare Text makes the string comparisons here case-insensitive.
Option Compare Text
Imports System.IO.Ports.SerialPort
Imports System.Timers
Imports System.ComponentModel

Public NotInheritable Class clsEV909
    Implements IDisposable

#Region " Privatne Promenjljive, Propercie "

    Private disposed As Boolean = False

    ''' <summary>
    ''' Set by fncVratiMasu from the status character to "Da", "Ne", "&gt;" or "&lt;"; it is left
    ''' unchanged by status-only replies.
    ''' </summary>
    Private strStabilnost As String
    Public Event ProcitanaKolicina(ByVal sender As Object, ByVal e As clsVagaDogadjajiPodatak)
    ''' <summary>
    ''' Pending command codes are 0 tare, 1 zero, 3 clear and 4 reading. The list is also the lock
    ''' taken by the queue runner and by the reading and tare commands.
    ''' </summary>
    Private ReadOnly NizKomandi As Generic.List(Of Byte)
    Private strOdgovorVage As String
    Private WithEvents objSerijskiPort As clsSerijskiPortString
    ''' <summary>
    ''' True from writing a command until its reply is handled; while it is set, commands are queued
    ''' instead of written.
    ''' </summary>
    Private blnZapocetaKomanda As Boolean
    Private WithEvents Stoperica As New Timers.Timer
    Private ReadOnly intIntervalOsvezavanjaVage As Int32
    Private blnNastavitiDalje As Boolean

#End Region

#Region " Impklementacija IDisposable "
    Public Sub Dispose() Implements IDisposable.Dispose
        Me.Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' The timer and the port are released and the stability text is cleared; disposed is set on every call.
    ''' </summary>
    Private Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposed Then
            If disposing Then
                Me.Stoperica.Dispose()
                Me.objSerijskiPort.Dispose()
                Me.strStabilnost = Nothing
            End If
        End If

        Me.disposed = True
    End Sub

#End Region


#Region " Konst metod "

    Public Sub New(ByVal intIntervalOsvezavanja As Int32, ByVal intBrzinaKomunikacije As Int32, ByVal strKomPort As String, ByVal intBrojBitova As Int32, ByVal intStopBitova As Int32, ByVal intParnost As Int32)
        Me.intIntervalOsvezavanjaVage = intIntervalOsvezavanja
        Me.objSerijskiPort = New clsSerijskiPortString(intBrzinaKomunikacije, intBrojBitova, intStopBitova, 2000, 2000, strKomPort, intParnost, False)
        Me.NizKomandi = New List(Of Byte)
    End Sub

#End Region

    Public Sub UkljuciVagu()
        ' The port is opened and told to continue before the timer starts, so the first READ from
        ' Stoperica_Elapsed goes to an open port.
        Me.objSerijskiPort.OtvoriPort()
        Me.objSerijskiPort.NastavitiDalje = True
        Me.Stoperica.Interval = Me.intIntervalOsvezavanjaVage
        Me.Stoperica.Start()
        Me.blnNastavitiDalje = True
    End Sub
    Public Sub IskljuciVagu(ByVal blnZatvoritiPort As Boolean)
        Me.Stoperica.Stop()
        If blnZatvoritiPort Then
            Me.objSerijskiPort.ZatvoriPort()
        End If
        ' Clearing the queue and the outstanding flag means the first command after the next
        ' UkljuciVagu is written at once rather than queued.
        Me.NizKomandi.Clear()
        Me.blnNastavitiDalje = False
        Me.blnZapocetaKomanda = False
    End Sub
    Private Sub Stoperica_Elapsed(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs) Handles Stoperica.Elapsed
        'Citaj Vrednost
        Me.Stoperica.Stop()
        ' Stopping on each tick leaves restarting to the reply handler, so at most one READ is
        ' sent per reply.
        If Me.NizKomandi.Count = 0 Then
            Me.TrenutniRezultat()
        Else
            Me.UpisiKomanduNaCekanju()
        End If
    End Sub
    Private Sub PromenjenaVrednost()
        ' Clearing the flag first lets the reply handler write a queued command right after the
        ' event is raised.
        Me.blnZapocetaKomanda = False
        Dim strPodatakSaVage As String = Me.fncProtumaciOdgovor(Me.strOdgovorVage)
        If IsNumeric(strPodatakSaVage) = True Then

        End If
        Dim eArgs As New clsVagaDogadjajiPodatak With {.PodatakSaVageString = strPodatakSaVage}
        RaiseEvent ProcitanaKolicina(Me, eArgs)
    End Sub

    Private Sub UpisiKomanduNaCekanju()
        SyncLock Me.NizKomandi
            If Me.NizKomandi.Count = 0 Then Exit Sub
            ' Runs the head command. If a command is still outstanding, the called method appends
            ' its code again before the head is removed, so the entry moves to the end. This holds
            ' for every code here, including 3; unknown codes become a reading.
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

    Private Function fncProtumaciOdgovor(ByVal strDonetPodatak As String) As String

        'ASCII MODE commands
        'Odgovor duzi od 6 znakova je masa, kraci je status komande.
        Dim strPodatakSaVage As String
        ' Reply length selects the reply kind. More than 6 characters is a mass; 5 takes character
        ' 4; 3 passes the whole text for the three-letter codes; any other length takes character
        ' 3. For example, "NOP" gives "Port ne postoji.", and an empty reply gives "" and so
        ' "Nepoznat odgovor.".
        If Len(strDonetPodatak) > 6 Then
            Return Me.fncVratiMasu(strDonetPodatak)
        Else
            If Len(strDonetPodatak) = 5 Then
                strPodatakSaVage = Mid(strDonetPodatak, 4, 1)

            Else

                If Len(strDonetPodatak) = 3 Then
                    strPodatakSaVage = strDonetPodatak
                Else
                    strPodatakSaVage = Mid(strDonetPodatak, 3, 1)
                End If
            End If
            Return fncAnalizirajOdgovor(strPodatakSaVage)
        End If
    End Function
#Region " Propertyes "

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

#End Region

#Region " Komande "

    Private Sub TrenutniRezultat()

        '*** Read measurement result command
        'Command string to the balance: READ

        SyncLock Me.NizKomandi
            If Me.blnZapocetaKomanda Then
                Me.NizKomandi.Add(4)
            Else
                ' Each command is plain text closed by CR LF, and the flag is set only after the
                ' write.
                Me.objSerijskiPort.UpisiNaPort("READ" & vbCrLf)
                Me.blnZapocetaKomanda = True
            End If
        End SyncLock

    End Sub

    Public Sub Tara()
        '*** Tare command
        'Command string to the balance: TARE

        SyncLock Me.NizKomandi
            If Me.blnZapocetaKomanda Then
                Me.NizKomandi.Add(0)
            Else
                Me.objSerijskiPort.UpisiNaPort("TARE" & vbCrLf)
                Me.blnZapocetaKomanda = True
            End If
        End SyncLock
    End Sub

    Public Sub Nula()
        '*** Zero command
        'Command string to the balance: ZERO

        If Me.blnZapocetaKomanda Then
            Me.NizKomandi.Add(1)
        Else

            Me.objSerijskiPort.UpisiNaPort("ZERO" & vbCrLf)
            Me.blnZapocetaKomanda = True
        End If
    End Sub

    Public Sub ResetMedjuspoja()
        '*** Reset communication command
        'Command string to the balance: CLEAR
        If Me.blnZapocetaKomanda Then
            Me.NizKomandi.Add(3)
        Else
            Me.objSerijskiPort.UpisiNaPort("CLEAR" & vbCrLf)
            Me.blnZapocetaKomanda = True
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Uses fixed 1-based positions: 5 is the status, 7 the sign, 8 to 14 the digits with spaces
    ''' trimmed, and 16 the single decimal. Position 15 is skipped, and a comma joins the parts. For
    ''' example, "+" at 7, "0000050" at 8 to 14 and "3" at 16 give "+0000050,3".
    ''' </summary>
    Private Function fncVratiMasu(ByVal strPodatakSaVage As String) As String
        'e+000050.0 g

        Dim strPredznak As String
        Dim strBroj As String
        Dim strDecimala As String
        Dim strStatus As String = Mid(strPodatakSaVage, 5, 1)
        ' Under Option Compare Text "V" also matches "v"; any status character not listed counts
        ' as unstable.
        If strStatus = " " Then
            Me.strStabilnost = "Da"

        ElseIf strStatus = "?" Then
            Me.strStabilnost = "Ne"
        ElseIf strStatus = "^" Then
            Me.strStabilnost = ">"
        ElseIf strStatus = "v" Then
            Me.strStabilnost = "<"
        Else
            Me.strStabilnost = "Ne"
        End If
        strPredznak = Mid(strPodatakSaVage, 7, 1)
        strBroj = Trim(Mid(strPodatakSaVage, 8, 7))
        strDecimala = Mid(strPodatakSaVage, 16, 1)
        Return strPredznak & strBroj & "," & strDecimala

    End Function

    Private Function fncAnalizirajOdgovor(ByVal strPitanje As String) As String
        'A    Komanda prihvacena i izvrsava se.
        '^    Prekoracenje nultog opsega.
        'D    Komanda izvrsena.
        'E    Isteklo je vreme cekanja za stabilan rezultat.
        'v    Opseg tariranja prekoracen.
        'I    Komanda ne moze biti izvrsena.
        'O    Komanda zavrsena.
        '      Nepoznata komanda.


        Select Case strPitanje
            ' These matches ignore case under Option Compare Text, so "a" is read as "A" and "o"
            ' as "O".
            Case "A"
                Return "Komanda prihvaćena i izvršava se."
            Case "^"
                Return "Prekoračenje nultog opsega."
            Case "D"
                Return "Komanda izvršena."
            Case "E"
                Return "Isteklo je vreme čekanja za stabilan rezultat."
            Case "v"
                Return "Opseg tariranja prekoračen."
            Case "I"
                Return "Komanda ne može biti izvršena."
            Case "O"
                Return "Komanda završena."
            Case " "
                Return "Nepoznata komanda."
            Case "Da"
                Return strPitanje
            Case "NOP"
                Return "Port ne postoji."
            Case "TOT"
                Return "Isteklo je vreme čekanja."
            Case "NLE"
                Return "Nulta referenca."
            Case "TPE"
                Return "Operacija je prekinuta pre završetka."
            ' Anything unmatched, including an empty string, gives the generic unknown-reply text.
            Case Else
                Return "Nepoznat odgovor."

        End Select

    End Function

    Private Sub objSerijskiPort_ProcitanaVrednost(ByVal sender As Object, ByVal e As clsVagaDogadjajiPodatak) Handles objSerijskiPort.ProcitanaVrednost

        ' Stored first because PromenjenaVrednost parses the reply from this field.
        Me.strOdgovorVage = e.PodatakSaVageString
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
