Imports System.IO

' The weighings overview (frmMerenjePregled): the views, cancel and restore, open, reprint, overview report, XLSX, delete.
Public Class PregledTests
    Implements IDisposable

    Private ReadOnly strBaza As String
    Private ReadOnly datDanas As Date = Today.AddHours(8)

    Public Sub New()
        strBaza = NovaBaza()
        Upit("INSERT INTO tblKomitenti (ID, Naziv, Aktivan) VALUES (1, 'Agro', 1), (2, 'Zito', 1);" &
             "INSERT INTO tblRobe (ID, Naziv, Aktivna) VALUES (1, 'Kukuruz', 1), (2, 'Psenica', 1);" &
             "INSERT INTO tblPrevoznici (ID, Naziv, Aktivan) VALUES (1, 'Trans', 1), (2, 'Kamion', 1);" &
             "INSERT INTO tblVage (Sifra, Naziv, Model, Aktivna) VALUES (1, 'Vaga A', 1, 1);")
        PristupBazi.OtvoriVezu()
        Prijavi("servis")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each frm In Application.OpenForms.Cast(Of Form).Where(Function(f) TypeOf f Is frmMerenjePregled).ToList
            frm.Close()
        Next
        PristupBazi.ZatvoriVezu()
    End Sub

    Private Shared Sub Prijavi(ByVal strLozinka As String)
        Using frm As New frmLogin
            frm.Show()
            frm.txtSifra.Text = strLozinka
            frm.btnPrijava.PerformClick()
        End Using
    End Sub

    ' A one-step weighing saved as the weighing window saves it. Returns its ID.
    Private Shared Function Sacuvaj(ByVal datVreme As Date, ByVal intKomitent As Integer, ByVal intRoba As Integer, ByVal intPrevoznik As Integer,
                                    ByVal intVrsta As Integer, ByVal intOperater As Integer, ByVal sngNeto As Single, Optional ByVal strParametar1 As String = Nothing) As Integer
        Using oMerenje As New clsMerenje
            Dim ds As DataSet = oMerenje.MerenjeDataset
            Dim intID As Integer = oMerenje.fncNarednoMerenje
            Dim dr As DataRow = ds.Tables(0).NewRow
            dr("Godina") = datVreme.Year : dr("ID") = intID : dr("Komitent") = intKomitent : dr("Roba") = intRoba
            dr("Prevoznik") = intPrevoznik : dr("Zakljuceno") = True : dr("UpisanoRucno") = False
            If strParametar1 IsNot Nothing Then dr("Parametar1") = strParametar1
            ds.Tables(0).Rows.Add(dr)
            Dim drD As DataRow = ds.Tables(1).NewRow
            drD("GodinaFK") = datVreme.Year : drD("IDFk") = intID : drD("RBrMerenja") = 1 : drD("DatumIVreme") = datVreme
            drD("VrstaMerenja") = intVrsta : drD("TipMerenja") = 1 : drD("Vozac") = "Vozac " & intID : drD("RegistarskaOznaka") = "NS-" & intID
            drD("Izmereno") = sngNeto + 1000 : drD("Vaga") = 1 : drD("Operater") = intOperater : drD("Neto") = sngNeto
            ds.Tables(1).Rows.Add(drD)
            Assert.True(oMerenje.SacuvajMerenje(ds))
            Return intID
        End Using
    End Function

    Private Shared Function Otvori(ByVal intVrsta As Integer) As frmMerenjePregled
        Dim frm As New frmMerenjePregled
        frm.VrstaPregleda = intVrsta
        frm.Show()
        Return frm
    End Function

    Private Shared Function Redovi(ByVal frm As frmMerenjePregled) As List(Of Integer)
        Return Enumerable.Range(0, frm.GridView1.RowCount).Select(Function(i) CInt(frm.GridView1.GetRowCellValue(i, "ID"))).ToList
    End Function

    <Fact>
    Public Sub Probe()
        Dim a = Sacuvaj(datDanas, 1, 1, 1, 1, 1, 500)
        Dim b = Sacuvaj(datDanas.AddDays(-3), 2, 2, 2, 2, 3, 700)
        Dim frm = Otvori(1)
        Assert.Equal({b, a}.ToList, Redovi(frm))
        frm.Close()
    End Sub
End Class
