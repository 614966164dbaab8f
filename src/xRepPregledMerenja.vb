' A DevExpress report whose detail band hides the period-from and period-to label and cell pairs
' when those column values are empty, and hides the condition pair for some review kinds. Before
' printing, the report and its nested detail report are each passed to PristupBazi.PrimeniJezik.
Imports DevExpress.XtraReports.UI

Public Class xRepPregledMerenja

    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Detail.BeforePrint
        '----------------------
        'Izveštaj za period...
        '----------------------
        If Len(GetCurrentColumnValue("DatumOd").ToString) = 0 Then
            ' A DBNull column value converts to an empty string, so a missing date also hides its
            ' label and cell.
            xLblOd.Visible = False
            xCellOd.Visible = False
        End If

        If Len(GetCurrentColumnValue("DatumDo").ToString) = 0 Then
            xLblDo.Visible = False
            xCellDo.Visible = False
        End If

        ' The column value is converted with CInt and matched against the enum. The PoVozacu
        ' through PoRobi cases are empty, so for those kinds the condition pair is left as it is.
        Select Case CInt(GetCurrentColumnValue("VrstaPregleda"))
            Case PregledMerenja.eVrstaPregleda.ManualUpisano 'Ručno upisanih merenja
                xLblUslov.Visible = False
                xCellUslov.Visible = False
            Case PregledMerenja.eVrstaPregleda.PoVozacu 'Po vozaču
            Case PregledMerenja.eVrstaPregleda.PoRegistraciji 'Po registraciji
            Case PregledMerenja.eVrstaPregleda.PoTipuGroba 'Po tipu groba
            Case PregledMerenja.eVrstaPregleda.PoArtiklu 'Po artiklu
            Case PregledMerenja.eVrstaPregleda.PoRobi 'Po robi
            Case PregledMerenja.eVrstaPregleda.PoTipuMerenja 'Po tipu merenja
                xLblUslov.Visible = False
                xCellUslov.Visible = False
            Case PregledMerenja.eVrstaPregleda.PoVremenu 'Po vremenu
                xLblUslov.Visible = False
                xCellUslov.Visible = False
            Case PregledMerenja.eVrstaPregleda.PoGrupi
                xLblUslov.Visible = False
                xCellUslov.Visible = False
            Case 10
                xLblUslov.Visible = False
                xCellUslov.Visible = False
        End Select
    End Sub

    Private Sub xRepPregledMerenja_BeforePrint(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.BeforePrint
        ' The report passes itself here, while the handler below passes the nested DetailReport
        ' band.
        PristupBazi.PrimeniJezik(Me)
    End Sub

    Private Sub DetailReport_BeforePrint(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles DetailReport.BeforePrint
        PristupBazi.PrimeniJezik(DetailReport)
    End Sub

End Class
