' Closing the form through its button or otherwise calls PristupBazi.ZatvoriVezu, but only when
' the form was shown modelessly.
Imports System.Windows.Forms
Imports DevExpress.Skins
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors

Public Class frmOsnovna

    Private Sub btnZatvori_Click(sender As System.Object, e As System.EventArgs) Handles btnZatvori.Click
        Me.Close()
    End Sub

    Private Sub frmOsnovna_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' Modal checks how the form was shown, so closing a dialog-style instance skips
        ' ZatvoriVezu.
        If Me.Modal = False Then PristupBazi.ZatvoriVezu()
    End Sub

End Class
