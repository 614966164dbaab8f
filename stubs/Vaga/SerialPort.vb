' Stand-in for System.IO.Ports.SerialPort (System.dll), compiled into the program: Mono 6.8 cannot open a
' pseudo-terminal as a serial port, so this one reads and writes the port path as a file (the pty that socat
' joins to stubs/Vaga). Line settings are kept and checked as the real setters check them; reads wait up to
' ReadTimeout. A port stays exclusive to one open instance, as on Windows.
Imports System.IO
Imports System.Text
Imports System.Threading

Namespace Global.System.IO.Ports
    Public Class SerialPort
        Implements IDisposable

        ' One reader per path for the life of the process, so a Close never leaves a read blocked on the line.
        Private Class Linija
            Public ReadOnly Ulaz As FileStream, Izlaz As FileStream
            Public ReadOnly Primljeno As New List(Of Byte)
            Public Vlasnik As SerialPort

            Public Sub New(put As String)
                Ulaz = New FileStream(put, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, 8)
                Izlaz = New FileStream(put, FileMode.Open, FileAccess.Write, FileShare.ReadWrite, 8)
                Call New Thread(Sub() Citaj(put)) With {.IsBackground = True}.Start()
            End Sub

            Private Sub Citaj(put As String)
                Dim b(4095) As Byte, n As Integer
                Do
                    Try
                        n = Ulaz.Read(b, 0, b.Length)
                    Catch ex As Exception
                        n = 0
                    End Try
                    If n <= 0 Then
                        SyncLock Linije
                            Linije.Remove(put)
                        End SyncLock
                        Return
                    End If
                    SyncLock Me
                        If Vlasnik IsNot Nothing Then Primljeno.AddRange(b.Take(n)) : Monitor.PulseAll(Me)
                    End SyncLock
                Loop
            End Sub
        End Class

        Private Shared ReadOnly Linije As New Dictionary(Of String, Linija)
        Private _linija As Linija
        Private _port As String = "COM1", _brzina As Integer = 9600, _bitovi As Integer = 8, _citanje As Integer = -1, _pisanje As Integer = -1
        Private _stop As StopBits = StopBits.One, _parnost As Parity, _rukovanje As Handshake

        Private Shared Function U(Of T)(v As T, ispravno As Boolean, ime As String) As T
            If Not ispravno Then Throw New ArgumentOutOfRangeException(ime)
            Return v
        End Function

        ' The serial devices, and the pseudo-terminals (/dev/pts/N) so that a socat line can be chosen.
        Public Shared Function GetPortNames() As String()
            Dim l = New String() {"ttyS*", "ttyUSB*", "ttyACM*"}.SelectMany(Function(m) Directory.GetFiles("/dev", m)).ToList()
            If Directory.Exists("/dev/pts") Then l.AddRange(Directory.GetFiles("/dev/pts").Where(Function(f) Char.IsDigit(f.Last())))
            Return l.OrderBy(Function(f) f.Length).ThenBy(Function(f) f).ToArray()
        End Function

        Public Property PortName As String
            Get
                Return _port
            End Get
            Set(value As String)
                If value Is Nothing Then Throw New ArgumentNullException("PortName")
                If value = "" OrElse value.StartsWith("\\") Then Throw New ArgumentException("The given port name is not valid.", "PortName")
                If IsOpen Then Throw New InvalidOperationException("The port is already open.")
                _port = value
            End Set
        End Property

        Public Property BaudRate As Integer
            Get
                Return _brzina
            End Get
            Set(value As Integer)
                ' Only the range is checked and the value stored. Nothing sent or received on the
                ' pty depends on this or the other line settings, unlike the real port, which
                ' applies them to the device when it is open.
                _brzina = U(value, value > 0, "BaudRate")
            End Set
        End Property

        Public Property DataBits As Integer
            Get
                Return _bitovi
            End Get
            Set(value As Integer)
                _bitovi = U(value, value >= 5 AndAlso value <= 8, "DataBits")
            End Set
        End Property

        Public Property StopBits As StopBits
            Get
                Return _stop
            End Get
            Set(value As StopBits)
                _stop = U(value, value >= StopBits.One AndAlso value <= StopBits.OnePointFive, "StopBits")
            End Set
        End Property

        Public Property Parity As Parity
            Get
                Return _parnost
            End Get
            Set(value As Parity)
                _parnost = U(value, value >= Parity.None AndAlso value <= Parity.Space, "Parity")
            End Set
        End Property

        Public Property Handshake As Handshake
            Get
                Return _rukovanje
            End Get
            Set(value As Handshake)
                _rukovanje = U(value, value >= Handshake.None AndAlso value <= Handshake.RequestToSendXOnXOff, "Handshake")
            End Set
        End Property

        Public Property ReadTimeout As Integer
            Get
                Return _citanje
            End Get
            Set(value As Integer)
                _citanje = U(value, value >= 0 OrElse value = -1, "ReadTimeout")
            End Set
        End Property

        Public Property WriteTimeout As Integer
            Get
                Return _pisanje
            End Get
            Set(value As Integer)
                ' The value is only stored; Write never uses it, while the real port throws
                ' TimeoutException when a write does not finish within WriteTimeout.
                _pisanje = U(value, value > 0 OrElse value = -1, "WriteTimeout")
            End Set
        End Property

        Public ReadOnly Property IsOpen As Boolean
            Get
                Return _linija IsNot Nothing
            End Get
        End Property

        Public Sub Open()
            If IsOpen Then Throw New InvalidOperationException("The port is already open.")
            SyncLock Linije
                Dim l As Linija = Nothing
                If Not Linije.TryGetValue(_port, l) Then
                    If Not File.Exists(_port) Then Throw New IOException(String.Format("The port '{0}' does not exist.", _port))
                    l = New Linija(_port)
                    Linije(_port) = l
                End If
                SyncLock l
                    If l.Vlasnik IsNot Nothing Then Throw New UnauthorizedAccessException(String.Format("Access to the port '{0}' is denied.", _port))
                    l.Primljeno.Clear()
                    l.Vlasnik = Me
                End SyncLock
                _linija = l
            End SyncLock
        End Sub

        Public Sub Close()
            Dim l As Linija = _linija
            If l Is Nothing Then Return
            SyncLock l
                l.Vlasnik = Nothing
                l.Primljeno.Clear()
                _linija = Nothing
                Monitor.PulseAll(l)
            End SyncLock
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub

        Private Function Otvorena() As Linija
            If _linija Is Nothing Then Throw New InvalidOperationException("The port is closed.")
            Return _linija
        End Function

        ' Waits for the reader under SyncLock l; past ReadTimeout a TimeoutException, as the real port raises.
        Private Sub Cekaj(l As Linija, rok As Date)
            If _linija IsNot l Then Throw New InvalidOperationException("The port is closed.")
            If _citanje = -1 Then Monitor.Wait(l) : Return
            Dim ostalo As Integer = CInt((rok - Date.UtcNow).TotalMilliseconds)
            If ostalo <= 0 Then Throw New TimeoutException("The operation has timed out.")
            Monitor.Wait(l, ostalo)
        End Sub

        Public ReadOnly Property BytesToRead As Integer
            Get
                Dim l As Linija = Otvorena()
                SyncLock l
                    Return l.Primljeno.Count
                End SyncLock
            End Get
        End Property

        Public Function ReadLine() As String
            Dim l As Linija = Otvorena(), rok As Date = Date.UtcNow.AddMilliseconds(_citanje)
            SyncLock l
                Do
                    Dim i As Integer = l.Primljeno.IndexOf(10)
                    If i >= 0 Then
                        Dim s As String = Encoding.ASCII.GetString(l.Primljeno.ToArray(), 0, i)
                        l.Primljeno.RemoveRange(0, i + 1)
                        Return s
                    End If
                    Cekaj(l, rok)
                Loop
            End SyncLock
        End Function

        Public Function Read(buffer As Byte(), offset As Integer, count As Integer) As Integer
            Dim l As Linija = Otvorena(), rok As Date = Date.UtcNow.AddMilliseconds(_citanje)
            ' This length check is the only argument check. A null buffer fails here with
            ' NullReferenceException, and a negative offset or count is not rejected before the
            ' wait, whereas the real Read throws ArgumentNullException or
            ' ArgumentOutOfRangeException up front.
            If buffer.Length - offset < count Then Throw New ArgumentException("Offset and length were out of bounds for the array.")
            If count = 0 Then Return 0
            SyncLock l
                While l.Primljeno.Count = 0
                    Cekaj(l, rok)
                End While
                Dim n As Integer = Math.Min(count, l.Primljeno.Count)
                l.Primljeno.CopyTo(0, buffer, offset, n)
                l.Primljeno.RemoveRange(0, n)
                Return n
            End SyncLock
        End Function

        Public Sub Write(buffer As Byte(), offset As Integer, count As Integer)
            Dim l As Linija = Otvorena()
            Try
                SyncLock l.Izlaz
                    l.Izlaz.Write(buffer, offset, count)
                    l.Izlaz.Flush()
                End SyncLock
            Catch ex As IOException
                ' Nothing on the far end (socat stopped): bits go out on a line that no device hears.
            End Try
        End Sub

        Public Sub Write(text As String)
            Dim b As Byte() = Encoding.ASCII.GetBytes(text)
            Write(b, 0, b.Length)
        End Sub

        Public Sub WriteLine(text As String)
            Write(text & vbLf)
        End Sub
    End Class
End Namespace
