' A settings form that loads a language list from the database and locations from clsKorisnik, and
' binds both to lookups. It then fills every control from Podesavanje and snapshots the values
' into dtVrednosti. When the form is closing, the snapshot is compared with the controls, and the
' user is asked whether to save through SnimatiPromene. The save button writes each control back
' through Podesavanje and retakes the snapshot, so a later close asks only about newer edits.
Option Compare Text
Imports DevExpress.XtraEditors
Public Class frmPodesavanja
    ''' <summary>
    ''' Rows are ID/Naziv pairs from tblJezik, serving as the data source of leJezik.
    ''' </summary>
    Dim dtJeziciIzbor As DataTable
    Dim dtLokacije As DataTable
    ''' <summary>
    ''' Holds one value per row in a fixed order, written by TrenutnoStanje and read by index in
    ''' fncImaLiPromena.
    ''' </summary>
    Dim dtVrednosti As DataTable

    ''' <summary>
    ''' The three tables are created in PodesiKontrole, so each is checked for Nothing before
    ''' disposal in case loading stopped early.
    ''' </summary>
    Private Sub frmPodesavanja_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        If Not IsNothing(dtJeziciIzbor) Then
            dtJeziciIzbor.Dispose()
        End If
        If Not IsNothing(dtLokacije) Then
            dtLokacije.Dispose()
        End If
        If Not IsNothing(dtVrednosti) Then
            dtVrednosti.Dispose()
        End If
        If Modal Then
            frmGlavna.IskljuciRibon(True, False)
        Else
            frmGlavna.IskljuciRibon(False, True)
        End If
    End Sub

    Private Sub frmPodesavanja_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PrimeniJezik(Me, LayoutPodesavanja)
        PodesiKontrole()
    End Sub

    Private Sub PodesiKontrole()

        ' Both tables must exist before JeziciZaIzbor fills this one and TrenutnoStanje writes
        ' dtVrednosti.
        dtJeziciIzbor = New DataTable
        With dtJeziciIzbor
            .Columns.Add("ID", Type.GetType("System.Int32"))
            .Columns.Add("Naziv", Type.GetType("System.String"))
        End With

        dtVrednosti = New DataTable
        With dtVrednosti
            .Columns.Add("Zapis", Type.GetType("System.String"))
        End With

        Dim clsKorisnik1 As New clsKorisnik
        dtLokacije = clsKorisnik1.LokacijeVagaiPodacDatatable
        clsKorisnik1.fncUcitajLokacije(dtLokacije)
        clsKorisnik1.Dispose()

        leJezik.Properties.DisplayMember = "Naziv"
        leJezik.Properties.ValueMember = "ID"
        leJezik.Properties.DataSource = dtJeziciIzbor

        ' The Opis and ID columns must be present in the table that LokacijeVagaiPodacDatatable
        ' returns.
        leLokacija.Properties.DisplayMember = "Opis"
        leLokacija.Properties.ValueMember = "ID"
        leLokacija.Properties.DataSource = dtLokacije

        ' Languages are loaded before settings are read, so setting leJezik.EditValue can match a
        ' row and leJezik.Text gets a display name.
        JeziciZaIzbor()
        ProcitajPodesavanja()
    End Sub

    Private Sub ProcitajPodesavanja()


        leJezik.EditValue = CInt(Podesavanje("Jezik", True))
        leLokacija.EditValue = CInt(Podesavanje("Lokacija", True))
        chkParam1.Checked = CBool(Podesavanje("Parametar1", True))
        chkParam2.Checked = CBool(Podesavanje("Parametar2", True))
        chkParam3.Checked = CBool(Podesavanje("Parametar3", True))
        chkParam4.Checked = CBool(Podesavanje("Parametar4", True))
        txtParametar1.Text = Podesavanje("NazivParametar1", False)
        txtParametar2.Text = Podesavanje("NazivParametar2", False)
        txtParametar3.Text = Podesavanje("NazivParametar3", False)
        txtParametar4.Text = Podesavanje("NazivParametar4", False)
        ' These two lines assign without CBool and rely on implicit conversion of the stored
        ' value.
        chkSnimanje.Checked = Podesavanje("PitanjeKodZatvaranja", True)
        tsBazaULokalu.IsOn = Podesavanje("LokalnaBaza", True)

        txtPutanjaDoBaze.Text = Podesavanje("PutanjaDoBaze", False)
        txtPutanjaDoBaze.Enabled = True

        If tsBazaULokalu.IsOn Then
            txtPutanjaDoBaze.Enabled = True
        Else
            txtPutanjaDoBaze.Enabled = False
        End If

        ' The snapshot is taken last, so freshly loaded values do not count as changes.
        TrenutnoStanje()
    End Sub

    ''' <summary>
    ''' The row order here must stay in step with the indexes in fncImaLiPromena. Adding a control
    ''' means adding a row in both places at the same position.
    ''' </summary>
    Private Sub TrenutnoStanje()
        dtVrednosti.Clear()
        dtVrednosti.Rows.Add(leJezik.Text)
        dtVrednosti.Rows.Add(leLokacija.Text)
        dtVrednosti.Rows.Add(chkParam1.Checked)
        dtVrednosti.Rows.Add(chkParam2.Checked)
        dtVrednosti.Rows.Add(chkParam3.Checked)
        dtVrednosti.Rows.Add(chkParam4.Checked)
        dtVrednosti.Rows.Add(chkSnimanje.Checked)
        dtVrednosti.Rows.Add(txtPutanjaDoBaze.Text)
        dtVrednosti.Rows.Add(txtParametar1.Text)
        dtVrednosti.Rows.Add(txtParametar2.Text)
        dtVrednosti.Rows.Add(txtParametar3.Text)
        dtVrednosti.Rows.Add(txtParametar4.Text)
    End Sub

    ''' <summary>
    ''' Returns True at the first control whose value differs from its snapshot row. The toggle
    ''' itself is not compared, only the path text.
    ''' </summary>
    Private Function fncImaLiPromena() As Boolean

        ' Option Compare Text makes these string checks ignore case, so changing "abc" to "ABC" is
        ' not seen as a change.
        If Not CStr(dtVrednosti.Rows(0)(0)) = leJezik.Text Then
            Return True
        ElseIf Not CStr(dtVrednosti.Rows(1)(0)) = leLokacija.Text Then
            Return True
        ElseIf Not CBool(dtVrednosti.Rows(2)(0)) = chkParam1.Checked Then
            Return True
        ElseIf Not CBool(dtVrednosti.Rows(3)(0)) = chkParam2.Checked Then
            Return True
        ElseIf Not CBool(dtVrednosti.Rows(4)(0)) = chkParam3.Checked Then
            Return True
        ElseIf Not CBool(dtVrednosti.Rows(5)(0)) = chkParam4.Checked Then
            Return True
        ElseIf Not CBool(dtVrednosti.Rows(6)(0)) = chkSnimanje.Checked Then
            Return True
        ElseIf Not CStr(dtVrednosti.Rows(7)(0)) = txtPutanjaDoBaze.Text Then
            Return True
        ElseIf Not CStr(dtVrednosti.Rows(8)(0)) = txtParametar1.Text Then
            Return True
        ElseIf Not CStr(dtVrednosti.Rows(9)(0)) = txtParametar2.Text Then
            Return True
        ElseIf Not CStr(dtVrednosti.Rows(10)(0)) = txtParametar3.Text Then
            Return True
        ElseIf Not CStr(dtVrednosti.Rows(11)(0)) = txtParametar4.Text Then
            Return True
        Else
            Return False
        End If

    End Function

    Private Sub JeziciZaIzbor()

        ' Uses the shared cnDoBaze connection, which ExecuteReader needs to be open.
        Dim komanda As New OleDb.OleDbCommand("SELECT ID, Naziv FROM tblJezik", cnDoBaze)

        Try
            dtJeziciIzbor.Load(komanda.ExecuteReader())
        Catch oleEx As OleDb.OleDbException
            UpisiLog(oleEx.GetType.ToString, oleEx.Message, oleEx.StackTrace, "frmPodesavanja-JeziciZaIzbor")
        Catch ex As Exception
            UpisiLog(ex.GetType.ToString, ex.Message, ex.StackTrace, "frmPodesavanja-JeziciZaIzbor")
        Finally
            komanda.Dispose()
        End Try
    End Sub


    Private Sub SnimiPodesavanja()
        Podesavanje("Jezik", True) = leJezik.EditValue.ToString()
        Podesavanje("Lokacija", True) = leLokacija.EditValue.ToString()
        ' In VB, CInt(True) is -1, so Math.Abs stores "1" for True and "0" for False.
        Podesavanje("Parametar1", True) = Math.Abs(CInt(chkParam1.Checked)).ToString()
        Podesavanje("Parametar2", True) = Math.Abs(CInt(chkParam2.Checked)).ToString()
        Podesavanje("Parametar3", True) = Math.Abs(CInt(chkParam3.Checked)).ToString()
        Podesavanje("Parametar4", True) = Math.Abs(CInt(chkParam4.Checked)).ToString()

        Podesavanje("NazivParametar1", False) = txtParametar1.Text
        Podesavanje("NazivParametar2", False) = txtParametar2.Text
        Podesavanje("NazivParametar3", False) = txtParametar3.Text
        Podesavanje("NazivParametar4", False) = txtParametar4.Text

        Podesavanje("PitanjeKodZatvaranja", True) = Math.Abs(CInt(chkSnimanje.Checked)).ToString()
        Podesavanje("LokalnaBaza", True) = Math.Abs(CInt(tsBazaULokalu.IsOn)).ToString()
        Podesavanje("PutanjaDoBaze", False) = txtPutanjaDoBaze.Text
        ' Retaking the snapshot after saving keeps the next close from prompting about values
        ' already written.
        TrenutnoStanje()
    End Sub

    ''' <summary>
    ''' e.Cancel is never set, so the form closes whether or not the user chooses to save.
    ''' </summary>
    Private Sub frmPodesavanja_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If fncImaLiPromena() Then
            If SnimatiPromene() Then
                SnimiPodesavanja()
            Else
                Return
            End If
        End If
    End Sub

    ''' <summary>
    ''' One handler serves all four boxes and resets every label each time, so the labels always
    ''' mirror their boxes.
    ''' </summary>
    Private Sub chkParam_CheckedChanged(sender As Object, e As EventArgs) Handles _
        chkParam1.CheckedChanged,
        chkParam2.CheckedChanged,
        chkParam3.CheckedChanged,
        chkParam4.CheckedChanged

        lblParametar1.Enabled = chkParam1.Checked
        lblParametar2.Enabled = chkParam2.Checked
        lblParametar3.Enabled = chkParam3.Checked
        lblParametar4.Enabled = chkParam4.Checked

    End Sub

    Private Sub btnSnimi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSnimi.Click
        SnimiPodesavanja()
    End Sub

    Private Sub btnJezikEdit_Click(sender As Object, e As EventArgs) Handles btnJezikEdit.Click

        ' CInt of Nothing gives 0, so an empty lookup goes down the message path.
        Dim id As Integer = CInt(leJezik.EditValue)
        If id = 0 Then
            PrikaziPoruku(40, 41, "Odaberite jezik za editovanje", "Jezik", VrstaPoruke.Informacija)
            Exit Sub
        End If
        ' Opens the editor as a non-modal MDI child of frmGlavna, with the chosen ID and name.
        With New frmJezik
            .OdabraniJezik = CInt(leJezik.EditValue)
            .OpisJezikOdabrani = leJezik.Text
            .MdiParent = frmGlavna
            .Show()
        End With
    End Sub


    Private Sub tsBazaULokalu_Toggled(sender As Object, e As EventArgs) Handles tsBazaULokalu.Toggled
        If tsBazaULokalu.IsOn Then
            txtPutanjaDoBaze.Enabled = True
            txtPutanjaDoBaze.Select()
        Else
            ' When the toggle is turned off, the box is disabled and filled with a fixed ACE OLEDB
            ' connection string to Merenja.accdb in the data directory. That string is what
            ' SnimiPodesavanja then stores as PutanjaDoBaze.
            txtPutanjaDoBaze.Text = String.Empty
            txtPutanjaDoBaze.Enabled = False
            txtPutanjaDoBaze.TabStop = False
            txtPutanjaDoBaze.Text = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=|DataDirectory|\Merenja.accdb"
        End If
    End Sub
End Class
