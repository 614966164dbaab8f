''' <summary>
''' Edits the localization rows of one chosen language in a grid. The caller sets OdabraniJezik and
''' OpisJezikOdabrani before the form loads. Load then builds the table through clsLokalizacija,
''' binds it to the grid and fills it for that language. Changes are saved by btnSnimi, or on
''' closing when SnimatiPromene agrees, and a failed save asks whether to give up. Only language 1
''' allows adding and deleting rows.
''' </summary>
Public Class frmJezik
#Region "Deklaracije"
    Private dtLokalizacijaTemp As DataTable
    Private oLokalizacija As clsLokalizacija
    Dim intJezikTemp As Integer
    Dim strIzabranJezikOpis As String

#End Region

#Region "Forma dogadjaji"

    Private Sub frmJezik_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        If Not IsNothing(oLokalizacija) Then
            oLokalizacija.Dispose()
        End If
        If Not IsNothing(dtLokalizacijaTemp) Then
            dtLokalizacijaTemp.Dispose()
        End If
        ' Which ribbon parts are switched on again depends on whether the form was shown modally.
        If Me.Modal Then
            My.Forms.frmGlavna.IskljuciRibon(True, False)
        Else
            My.Forms.frmGlavna.IskljuciRibon(False, True)
        End If
    End Sub

    Private Sub frmJezik_Load(sender As Object, e As EventArgs) Handles Me.Load
        PrimeniJezik(Me, GridView1)
        oLokalizacija = New clsLokalizacija
        dtLokalizacijaTemp = oLokalizacija.JezikEditDatatable
        grdJezik.DataSource = dtLokalizacijaTemp
        oLokalizacija.fncUcitajJezikEdit(dtLokalizacijaTemp, intJezikTemp)
        ' New rows get the selected language id in column 1, so rows added through the new-item
        ' row belong to that language.
        dtLokalizacijaTemp.Columns(1).DefaultValue = intJezikTemp
        txtIzabraniJezik.Text = strIzabranJezikOpis
        ' For other languages the new-item row is hidden; for language 1, column 3 is hidden
        ' instead.
        If intJezikTemp <> 1 Then
            GridView1.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.None
        Else
            GridView1.Columns(3).Visible = False

        End If

    End Sub

    Public WriteOnly Property OdabraniJezik As Integer
        Set(value As Integer)
            intJezikTemp = value
        End Set
    End Property

    Public WriteOnly Property OpisJezikOdabrani As String
        Set(value As String)
            strIzabranJezikOpis = value
        End Set
    End Property

    Private Sub frmJezik_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Commits the pending grid edit into the table so SnimatiPromene sees it.
        Me.BindingContext(dtLokalizacijaTemp).EndCurrentEdit()

        If SnimatiPromene(dtLokalizacijaTemp) Then
            If Not (oLokalizacija.SacuvajJezikEdit(dtLokalizacijaTemp, intJezikTemp)) Then
                If PrikaziPoruku(37, 38, "Snimanje promena nije uspelo, želite li da prekinete unos?", "Snimanje", VrstaPoruke.Pitanje) = DialogResult.Yes Then
                    Exit Sub
                Else
                    ' Cancelling keeps the form open so the user can try saving again.
                    e.Cancel = True

                End If
            End If
        Else
            Exit Sub
        End If


    End Sub

#End Region

#Region "Kontrole dogadjaji"
    Private Sub btnSnimi_Click(sender As Object, e As EventArgs) Handles btnSnimi.Click
        Me.BindingContext(dtLokalizacijaTemp).EndCurrentEdit()
        If Not (oLokalizacija.SacuvajJezikEdit(dtLokalizacijaTemp, intJezikTemp)) Then
            If PrikaziPoruku(37, 38, "Snimanje promena nije uspelo, želite li da prekinete unos?", "Snimanje", VrstaPoruke.Pitanje) = DialogResult.Yes Then
                ' Answering Yes throws away every unsaved change in the table.
                dtLokalizacijaTemp.RejectChanges()
            Else

            End If
        End If

    End Sub

    Private Sub grdJezik_PreviewKeyDown(sender As Object, e As PreviewKeyDownEventArgs) Handles grdJezik.PreviewKeyDown
        ' Deleting with the Delete key only works when language 1 is being edited.
        If intJezikTemp <> 1 Then
            Exit Sub
        Else
            If e.KeyCode = Keys.Delete Then
                If PrikaziPoruku(43, 44, "Jeste li sigurni da želite da obrišete zapis?", "Brisanje", VrstaPoruke.Pitanje) = DialogResult.Yes Then
                    GridView1.DeleteRow(GridView1.FocusedRowHandle)
                End If

            End If
        End If

    End Sub

#End Region

End Class
