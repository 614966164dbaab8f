' Presents three serial-scale drivers behind one interface, choosing exactly one by the model
' number passed to the constructor (1 = clsDFWL, 2 = clsEV909, 3 = clsEV908L). Each command is
' routed to the driver that was created; for any other model number no driver exists and the
' commands do nothing. Readings travel from the driver's ProcitanaKolicina event through a private
' handler, which copies stability and continuation state, then re-raise this class's own event.
' Dispose releases whichever driver exists.
Imports System.ComponentModel
Public NotInheritable Class clsVaga
    Implements IDisposable
    Private ReadOnly intOsvezavanje As Integer
    Private ReadOnly intBrzinaKomunikacije As Integer
    Private WithEvents objDFWL As clsDFWL
    Private WithEvents objEV909 As clsEV909
    Private WithEvents objEV908L As clsEV908L
    Private ReadOnly bytKojiModelVage As Byte
    ''' <summary>
    ''' Raised once per reading forwarded from the active driver, with this wrapper as sender.
    ''' </summary>
    Public Event ProcitanaKolicina(ByVal sender As Object, ByVal e As clsVagaDogadjajiPodatak)
    ''' <summary>
    ''' Starts True, is overwritten from the driver after each reading and is set to False by
    ''' IskljuciVagu.
    ''' </summary>
    Private blnNastavitiDalje As Boolean = True
    Private ReadOnly strPortRada As String

    ''' <summary>
    ''' Only model 1 receives the data bits, stop bits, parity, display row, range and
    ''' continuous-transfer arguments; model 2 ignores the address; model 3 gets only refresh,
    ''' speed, address and port.
    ''' </summary>
    Public Sub New(ByVal bytModelVage As Byte, ByVal intUcestalostosvezavanja As Integer, ByVal intBrzinaPorta As Integer, ByVal bytAdresaVage As Byte, ByVal strKojiPort As String, ByVal intBrojBitova As Integer, ByVal intStopBitova As Integer, ByVal intParnost As Integer, ByVal dtrPodesavanjeDispleja As DataRow, ByVal intOpsegOd As Integer, ByVal intOpsegDo As Integer, ByVal blnKontinualanPrenos As Boolean)
        intOsvezavanje = intUcestalostosvezavanja
        intBrzinaKomunikacije = intBrzinaPorta
        bytKojiModelVage = bytModelVage
        strPortRada = strKojiPort
        Select Case bytKojiModelVage
            Case 1
                objDFWL = New clsDFWL(intOsvezavanje, intBrzinaKomunikacije, strPortRada, intBrojBitova, intStopBitova, intParnost, dtrPodesavanjeDispleja, intOpsegOd, intOpsegDo, bytAdresaVage, blnKontinualanPrenos)
            Case 2
                objEV909 = New clsEV909(intOsvezavanje, intBrzinaKomunikacije, strPortRada, intBrojBitova, intStopBitova, intParnost)
            Case 3
                objEV908L = New clsEV908L(intOsvezavanje, intBrzinaKomunikacije, bytAdresaVage, strPortRada)
        End Select
    End Sub

    Public Property StabilnostVage As String

    ''' <summary>
    ''' Only model 1 supports changing the address; for models 2 and 3 the call is a no-op.
    ''' </summary>
    Public Sub Adresa(ByVal bytAdresa As Byte)
        Select Case bytKojiModelVage
            Case 1
                objDFWL.Adresa(bytAdresa)
            Case 2

            Case 3

        End Select
    End Sub

    Public ReadOnly Property NastavitiDalje As Boolean
        Get
            Return blnNastavitiDalje
        End Get
    End Property

    ''' <summary>
    ''' Models 2 and 3 report no port state of their own and count as instantiated.
    ''' </summary>
    Public ReadOnly Property InstanciranaVaga As Boolean
        Get
            Select Case bytKojiModelVage
                Case 1
                    Return objDFWL.InstanciranaVaga
                Case 2
                    Return True
                Case 3
                    Return True
                Case Else

            End Select
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Only model 1 has a display; every other model reports False.
    ''' </summary>
    Public ReadOnly Property InstanciranDisplej As Boolean
        Get
            Select Case bytKojiModelVage
                Case 1
                    Return objDFWL.InstanciranDisplej
                Case 2

                Case 3

                Case Else

            End Select
            Return False
        End Get
    End Property

    Public Sub UkljuciVagu(ByVal blnUkljucitiStopericu As Boolean)
        Select Case bytKojiModelVage
            Case 1
                objDFWL.UkljuciVagu(blnUkljucitiStopericu)
            Case 2
                objEV909.UkljuciVagu()
            Case 3
                objEV908L.UkljuciVagu()
        End Select
    End Sub

    ''' <summary>
    ''' Continuation is cleared even if no driver exists, so NastavitiDalje reads False after any
    ''' shutdown.
    ''' </summary>
    Public Sub IskljuciVagu(ByVal blnZatvoritiPort As Boolean)
        Select Case bytKojiModelVage
            Case 1
                objDFWL.IskljuciVagu(blnZatvoritiPort)
            Case 2
                objEV909.IskljuciVagu(blnZatvoritiPort)
            Case 3
                objEV908L.IskljuciVagu(blnZatvoritiPort)
        End Select
        blnNastavitiDalje = False
    End Sub

    Public Sub Tara()
        Select Case bytKojiModelVage
            Case 1
                objDFWL.Tara()
            Case 2
                objEV909.Tara()
            Case 3
                objEV908L.Tara()
        End Select
    End Sub

    Public Sub Nula()
        Select Case bytKojiModelVage
            Case 1
                objDFWL.Nula()
            Case 2
                objEV909.Nula()
            Case 3
                objEV908L.Nula()
        End Select
    End Sub

    Public Sub ResetMedjuspoja()
        Select Case bytKojiModelVage
            Case 1
                objDFWL.ResetMedjuspoja()
            Case 2
                objEV909.ResetMedjuspoja()
            Case 3
                objEV908L.ResetMedjuspoja()
        End Select
    End Sub

    ''' <summary>
    ''' Only model 1 can request a serial number; other models ignore the call.
    ''' </summary>
    Public Sub SerijskiBroj()
        Select Case bytKojiModelVage
            Case 1
                objDFWL.SerijskiBroj()
            Case 2

            Case 3

        End Select
    End Sub

    ''' <summary>
    ''' Stability is copied only for numeric readings, so a status or error text keeps the last
    ''' stable state instead of overwriting it.
    ''' </summary>
    Private Sub objDFWL_ProcitanaKolicina(sender As Object, e As clsVagaDogadjajiPodatak) Handles objDFWL.ProcitanaKolicina
        If IsNumeric(e.PodatakSaVageString) Then StabilnostVage = objDFWL.StabilnostVage
        blnNastavitiDalje = objDFWL.NastavitiDalje
        RaiseEvent ProcitanaKolicina(Me, e)
    End Sub

    Private Sub objEV908L_ProcitanaKolicina(ByVal sender As Object, ByVal e As clsVagaDogadjajiPodatak) Handles objEV908L.ProcitanaKolicina
        If IsNumeric(e.PodatakSaVageString) Then StabilnostVage = objEV908L.StabilnostVage
        blnNastavitiDalje = objEV908L.NastavitiDalje
        ' Fresh event arguments are built with only the string reading, so any byte array set by
        ' this driver does not reach subscribers.
        Dim podatak As New clsVagaDogadjajiPodatak With {.PodatakSaVageString = e.PodatakSaVageString}

        RaiseEvent ProcitanaKolicina(Me, podatak)
    End Sub

    Private Sub objEV909_ProcitanaKolicina(sender As Object, e As clsVagaDogadjajiPodatak) Handles objEV909.ProcitanaKolicina
        If IsNumeric(e.PodatakSaVageString) Then StabilnostVage = objEV909.StabilnostVage
        blnNastavitiDalje = objEV909.NastavitiDalje
        RaiseEvent ProcitanaKolicina(Me, e)
    End Sub

    Private disposedValue As Boolean

    ''' <summary>
    ''' Disposes whichever driver field is set; the disposedValue flag makes repeated calls
    ''' harmless.
    ''' </summary>
    Private Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                If Not IsNothing(objDFWL) Then objDFWL.Dispose()
                If Not IsNothing(objEV909) Then objEV909.Dispose()
                If Not IsNothing(objEV908L) Then objEV908L.Dispose()
            End If

            Me.disposedValue = True
        End If
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in 'Dispose(disposing As Boolean)' method
        Dispose(True)
    End Sub

End Class

''' <summary>
''' Carries one scale reading as text and, where a driver fills it, as raw bytes.
''' </summary>
Public Class clsVagaDogadjajiPodatak
    Inherits EventArgs


    Public Property PodatakSaVageString As String

    Public Property PodatakSaVageNizBajtova() As Byte()
End Class
