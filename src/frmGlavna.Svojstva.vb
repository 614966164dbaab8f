' Exposes the main form's state to other code through properties. Setting the login row stores it
' and refreshes the displayed name. Setting the active address forwards the byte to the first
' scale object. Setting the open count writes it to a status bar caption. The read-only properties
' return weights, stability text and scale data rows held in private fields that other form code
' fills.
Option Explicit On
Option Strict On

Imports DevExpress.XtraBars
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors

Partial Public Class frmGlavna
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

#Region "Properties"

#End Region

    Public Property DveAdrese As Boolean

    'Ovo polje govori programu da ima kontinualni prenos podataka (vaga se ne gasi) i da je potrebno reagovati na prijavljivanje očitavanja
    Public Property KontinualanPrenos As Boolean

    ''' <summary>
    ''' Nothing is kept on the form: the byte goes straight to Adresa on objVaga1.Value, so there is
    ''' no getter.
    ''' </summary>
    Public WriteOnly Property AktivnaAdresa As Byte
        Set(ByVal value As Byte)
            objVaga1.Value.Adresa(value)
        End Set
    End Property

    Public Property PrijavaNaProgram As DataRow
        Set(ByVal value As DataRow)
            dtrPrijavljenOperater = value
            ' The field is assigned first, so IspisiNaziv runs after it already holds the new row.
            IspisiNaziv()
        End Set
        Get
            Return dtrPrijavljenOperater
        End Get
    End Property

    Public WriteOnly Property Otvorenih As Integer
        Set(ByVal value As Integer)
            ' The count is shown as plain text, so 3 shows the caption "3".
            bsiBrojOtvorenih.Caption = value.ToString
        End Set
    End Property

    Public ReadOnly Property JednaVaga As Boolean
        Get
            Return blnJednaVaga
        End Get
    End Property

    ''' <summary>
    ''' These getters only return what other form code last stored, and set nothing.
    ''' </summary>
    Public ReadOnly Property TezinaVaga1 As Integer
        Get
            Return intTezina1
        End Get
    End Property

    Public ReadOnly Property TezinaVaga2 As Integer
        Get
            Return intTezina2
        End Get
    End Property

    Public ReadOnly Property StabilnostVaga1 As String
        Get
            Return strStabilnost1
        End Get
    End Property

    Public ReadOnly Property StabilnostVaga2 As String
        Get
            Return strStabilnost2
        End Get
    End Property

    Public ReadOnly Property PodaciOVagiJedan As DataRow
        Get
            Return dtrAktivnaVagaPodaci
        End Get
    End Property

    Public ReadOnly Property PodaciOVagiDva As DataRow
        Get
            Return dtrAktivnaVaga2Podaci
        End Get
    End Property

End Class
