' Stand-in for the scale indicators (model 1 clsDFWL, 2 clsEV909, 3 clsEV908L) and the external display: a
' console program on one end of a socat pseudo-terminal pair; the program opens the other end as the port.
'   Vaga.exe <1|2|3> <kg> <line> [address] [c]    answers the model's commands with the current weight
'   Vaga.exe D <line>                              shows what the program sends to the external display
' Typed on standard input: "<kg>" a stable weight, "<kg>?" unstable, "<kg>>" overload, "<kg><" underload,
' "c" continuous 17-character lines on/off (model 1). It plays only the device and its serial number.
Imports System.IO
Imports System.Text
Imports System.Threading

Module Vaga
    Const SerijskiBroj As String = "SN20731544"
    Private Model As String, Adresa As String = "", Teret As Long, Nula As Long, Tara As Long, Stanje As Char = " "c
    Private Kontinualno As Boolean, Izlaz As FileStream

    Sub Main(args As String())
        If args.Length < 2 OrElse (args(0) <> "D" AndAlso args.Length < 3) Then
            Console.Error.WriteLine("Vaga.exe <1|2|3> <kg> <line> [address] [c]  |  Vaga.exe D <line>")
            Environment.Exit(2)
        End If
        Model = args(0)
        Dim put As String = If(Model = "D", args(1), args(2))
        If Model <> "D" Then
            Teret = CLng(args(1))
            If args.Length > 3 AndAlso args(3) <> "c" Then Adresa = CInt(args(3)).ToString("00")
            Kontinualno = args.Last() = "c"
        End If
        Dim ulaz As New FileStream(put, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, 8)
        Izlaz = New FileStream(put, FileMode.Open, FileAccess.Write, FileShare.ReadWrite, 8)
        Call New Thread(AddressOf Tastatura) With {.IsBackground = True}.Start()
        Call New Thread(AddressOf Stalno) With {.IsBackground = True}.Start()
        Console.WriteLine("Vaga {0} on {1}: {2} kg{3}", Model, put, Teret, If(Adresa = "", "", ", address " & Adresa))
        Dim b(4095) As Byte, n As Integer, skupljeno As New List(Of Byte)
        Do
            n = ulaz.Read(b, 0, b.Length)
            If n <= 0 Then Exit Do
            skupljeno.AddRange(b.Take(n))
            If Model = "3" Then
                While skupljeno.Count >= 2
                    If skupljeno(0) >= 128 Then Bajtovi(skupljeno(0) - 128, ChrW(skupljeno(1))) : skupljeno.RemoveAt(0)
                    skupljeno.RemoveAt(0)
                End While
            Else
                Dim i As Integer = skupljeno.IndexOf(10)
                While i >= 0
                    Dim red As String = Encoding.ASCII.GetString(skupljeno.ToArray(), 0, i).Replace(vbCr, "")
                    skupljeno.RemoveRange(0, i + 1)
                    If Model = "D" Then
                        Console.WriteLine("{0:HH:mm:ss.fff} display: {1}", Date.Now, red)
                    ElseIf red <> "" Then
                        Tekst(red)
                    End If
                    i = skupljeno.IndexOf(10)
                End While
            End If
        Loop
        Console.WriteLine("The line is closed.")
    End Sub

    Private ReadOnly Property Tezina As Long
        Get
            Return Teret - Nula - Tara
        End Get
    End Property

    Private Sub Tastatura()
        Do
            Dim s As String = Console.ReadLine()
            If s Is Nothing Then Return
            s = s.Trim()
            If s = "c" Then
                Kontinualno = Not Kontinualno
            ElseIf s.Length > 0 AndAlso "?<>".Contains(s.Last()) AndAlso IsNumeric(s.TrimEnd("?"c, "<"c, ">"c)) Then
                Teret = CLng(s.TrimEnd("?"c, "<"c, ">"c)) : Stanje = s.Last()
            ElseIf IsNumeric(s) Then
                Teret = CLng(s) : Stanje = " "c
            ElseIf s <> "" Then
                Console.WriteLine("Type <kg>, <kg>? (unstable), <kg>> (overload), <kg>< (underload) or c (continuous).")
                Continue Do
            End If
            Console.WriteLine("Load {0} kg{1}, shows {2} kg{3}", Teret, If(Stanje = " "c, "", " " & Stanje), Tezina, If(Kontinualno, ", continuous", ""))
        Loop
    End Sub

    ' Model 1 in continuous mode sends a weight line every 250 ms without being asked.
    Private Sub Stalno()
        Do
            Thread.Sleep(250)
            If Kontinualno AndAlso Model = "1" Then Posalji(Encoding.ASCII.GetBytes(Red1() & vbCrLf))
        Loop
    End Sub

    Private Function Red1() As String
        Dim st As String = If(Stanje = "?"c, "US", If(Stanje = ">"c, "OL", If(Stanje = "<"c, "UL", "ST")))
        Return String.Format("{0},{1},{2,8} kg", st, If(Tara = 0, "GS", "NT"), Tezina)
    End Function

    Private Sub Komanda(k As String)
        Select Case k
            Case "TARE", "T" : Tara = Teret - Nula
            Case "ZERO", "O" : Nula = Teret : Tara = 0
            Case "CLEAR" : Tara = 0
        End Select
    End Sub

    ' Models 1 and 2: text commands ending in CR LF; model 1 may put a two-digit address before them.
    Private Sub Tekst(red As String)
        Dim adr As String = "", k As String = red.Trim(), odgovor As String
        If Model = "1" AndAlso k.Length > 2 AndAlso Char.IsDigit(k(0)) AndAlso Char.IsDigit(k(1)) Then adr = k.Substring(0, 2) : k = k.Substring(2)
        If Adresa <> "" AndAlso adr <> Adresa Then Console.WriteLine("<- {0}   (not this address)", red) : Return
        Komanda(k)
        If Model = "1" Then
            Select Case k
                Case "READ" : odgovor = Red1()
                Case "TARE", "ZERO", "CLEAR" : odgovor = "OK"
                Case "SN" : odgovor = SerijskiBroj
                Case Else : odgovor = "ERR04"
            End Select
        Else
            Select Case k
                Case "READ"
                    Dim st As Char = If(Stanje = "?"c, "?"c, If(Stanje = ">"c, "^"c, If(Stanje = "<"c, "v"c, " "c)))
                    odgovor = If(Tara = 0, "G   ", "N   ") & st & " " & If(Tezina < 0, "-", "+") & Math.Abs(Tezina).ToString("0000000") & ".0 kg"
                Case "TARE", "ZERO", "CLEAR" : odgovor = k(0) & " D "
                Case Else : odgovor = "?   "
            End Select
        End If
        Console.WriteLine("<- {0}   -> {1}", red, adr & odgovor)
        Posalji(Encoding.ASCII.GetBytes(adr & odgovor & vbCrLf))
    End Sub

    ' Model 3: two bytes, address + 128 and M (read), T (tare) or O (zero); the reply is a 20-byte frame with the
    ' weight in bytes 3 to 14 and the status in byte 17 (value 8 set when stable).
    Private Sub Bajtovi(adr As Integer, k As Char)
        If Adresa <> "" AndAlso adr <> CInt(Adresa) Then Console.WriteLine("<- {0} {1}   (not this address)", adr, k) : Return
        Komanda(k)
        Dim okvir As String = ChrW(adr + 128) & k & " " & Tezina.ToString().PadLeft(12) & "  " & If(Stanje = " "c, "8", "0") & vbCrLf
        Console.WriteLine("<- {0} {1}   -> {2}", adr, k, okvir.Substring(1).TrimEnd())
        Posalji(okvir.Select(Function(c) CByte(AscW(c))).ToArray())
    End Sub

    ' Replies leave after about the time a 9600-baud line takes to carry them.
    Private Sub Posalji(b As Byte())
        Thread.Sleep(b.Length + 10)
        SyncLock Izlaz
            Izlaz.Write(b, 0, b.Length)
            Izlaz.Flush()
        End SyncLock
    End Sub
End Module
