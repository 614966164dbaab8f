' Applies translated captions from a language phrase table to WinForms forms, DevExpress layouts,
' grids, ribbons and report tables, and loads and saves that table for an editing screen.
' PostaviJezik must run first: it fills the shared PristupBazi.dtJezik with the phrases of the
' configured language, and each PrimeniJezikNa method looks up every element's Tag there,
' replacing the text only when a row is found. The editing path has three steps.
' JezikEditDatatable supplies an empty table, fncUcitajJezikEdit fills it with base phrases joined
' to the chosen language's phrases, and SacuvajJezikEdit writes the edits back through the same
' lazily built adapter. Option Compare Text makes the string comparisons below case-insensitive.
Option Compare Text

Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout
Imports DevExpress.XtraReports.UI

Public NotInheritable Class clsLokalizacija
    Implements IDisposable
    ''' <summary>
    ''' Built on first use by SacuvajJezikEdit or fncUcitajJezikEdit and then reused, so both
    ''' methods share one set of commands; Dispose releases it only if it was ever created.
    ''' </summary>
    Private daJezikEdit As OleDb.OleDbDataAdapter

    ''' <summary>
    ''' Each read builds a new, empty table, so callers get no shared state; its column names match
    ''' the SELECT aliases and the adapter's source columns, which lets Fill and Update map them by
    ''' name.
    ''' </summary>
    Public ReadOnly Property JezikEditDatatable As DataTable
        Get
            Return fncInstancirajJezikEditDatatable()
        End Get
    End Property
    Private Function fncInstancirajJezikEditDatatable() As DataTable
        Dim tblNovi As New DataTable

        With tblNovi
            ' The default of 0 gives rows added in a bound editor a non-null key before the user
            ' sets one.
            .Columns.Add("IDKontrole", Type.GetType("System.Int32")).DefaultValue = 0
            .Columns.Add("JezikFK", Type.GetType("System.Int32"))
            .Columns.Add("NazivKontrole", Type.GetType("System.String"))
            .Columns.Add("Osnovni", Type.GetType("System.String"))
            .Columns.Add("Fraza", Type.GetType("System.String"))
        End With
        Return tblNovi
    End Function

    Private Sub KreirajAdaptereZaJezikEdit()
        daJezikEdit = New OleDb.OleDbDataAdapter

        With daJezikEdit
            ' The LEFT JOIN returns every phrase of language 1 as the base, with Osnovni holding
            ' that text, paired with the selected language's row for the same IDKontrole; where no
            ' translation exists yet, JezikFK and Fraza come back DBNull, which SacuvajJezikEdit
            ' relies on.
            .SelectCommand = New OleDb.OleDbCommand("SELECT Srpski.IDKontrole, Odabran.JezikFK, Srpski.NazivKontrole, Srpski.Fraza AS [Osnovni], Odabran.Fraza " &
            "FROM (SELECT tblJezikDetalji.IDKontrole, tblJezikDetalji.JezikFK, tblJezikDetalji.NazivKontrole, tblJezikDetalji.Fraza " &
            "FROM tblJezikDetalji " &
            "WHERE (((tblJezikDetalji.JezikFK)=1)) " &
            "ORDER BY tblJezikDetalji.IDKontrole) AS Srpski " &
            "LEFT JOIN " &
            "(SELECT tblJezikDetalji.IDKontrole, tblJezikDetalji.JezikFK, tblJezikDetalji.NazivKontrole, tblJezikDetalji.Fraza " &
            "FROM tblJezikDetalji " &
            "WHERE (((tblJezikDetalji.JezikFK)=@JezikFK)) " &
            "ORDER BY tblJezikDetalji.IDKontrole) AS Odabran " &
            "ON Srpski.IDKontrole = Odabran.IDKontrole " &
            "ORDER BY Srpski.IDKontrole DESC;", PristupBazi.cnDoBaze)

            .SelectCommand.Parameters.Add("@JezikFK", OleDb.OleDbType.Integer, 5, "JezikFK")

            ' OleDb binds parameters by position, not by name, so every command below adds its
            ' parameters in the same order as the placeholders appear in its SQL text.
            .InsertCommand = New OleDb.OleDbCommand("INSERT INTO tblJezikDetalji (IDKontrole, JezikFK, NazivKontrole, Fraza)" &
                                                    " VALUES (@IDKontrole, @JezikFK, @NazivKontrole, @Fraza)", PristupBazi.cnDoBaze)

            .InsertCommand.Parameters.Add("@IDKontrole", OleDb.OleDbType.Integer, 5, "IDKontrole")
            .InsertCommand.Parameters.Add("@JezikFK", OleDb.OleDbType.Integer, 5, "JezikFK")
            .InsertCommand.Parameters.Add("@NazivKontrole", OleDb.OleDbType.VarWChar, 100, "NazivKontrole")
            .InsertCommand.Parameters.Add("@Fraza", OleDb.OleDbType.VarWChar, 255, "Fraza")

            ' Rows are identified by the pair IDKontrole and JezikFK, so only the selected
            ' language's row is changed, never the base row.
            .UpdateCommand = New OleDb.OleDbCommand("UPDATE tblJezikDetalji " &
                                                    "SET  NazivKontrole = @NazivKontrole, " &
                                                    "Fraza = @Fraza WHERE IDKontrole = @IDKontrole AND JezikFK = @JezikFK", PristupBazi.cnDoBaze)

            .UpdateCommand.Parameters.Add("@NazivKontrole", OleDb.OleDbType.VarWChar, 100, "NazivKontrole")
            .UpdateCommand.Parameters.Add("@Fraza", OleDb.OleDbType.VarWChar, 255, "Fraza")
            .UpdateCommand.Parameters.Add("@IDKontrole", OleDb.OleDbType.Integer, 5, "IDKontrole")
            .UpdateCommand.Parameters.Add("@JezikFK", OleDb.OleDbType.Integer, 5, "JezikFK")

            .DeleteCommand = New OleDb.OleDbCommand("DELETE FROM tblJezikDetalji WHERE " &
                                                    "IDKontrole = @IDKontrole AND JezikFK = @JezikFK", PristupBazi.cnDoBaze)

            .DeleteCommand.Parameters.Add("@IDKontrole", OleDb.OleDbType.Integer, 5, "IDKontrole")
            .DeleteCommand.Parameters.Add("@JezikFK", OleDb.OleDbType.Integer, 5, "JezikFK")
        End With

    End Sub

    ''' <summary>
    ''' Returns False after logging any failure from the adapter, leaving the table's pending
    ''' changes in place; True means Update completed.
    ''' </summary>
    Public Function SacuvajJezikEdit(dtPodaci As DataTable, intOdabraniJezikZaEdit As Integer) As Boolean


        If IsNothing(daJezikEdit) Then Call KreirajAdaptereZaJezikEdit()

        For Each dr As DataRow In dtPodaci.Rows
            ' Reading a column of a deleted row throws, so deleted rows are skipped here and left
            ' for the adapter's DeleteCommand.
            If dr.RowState = DataRowState.Deleted Then Continue For
            ' A null JezikFK marks a base phrase that had no translation in the LEFT JOIN. If the
            ' user edited it, an UPDATE would match no row, so the row gets the chosen language
            ' and is turned into an insert. For example, a Modified row with IDKontrole 7 and
            ' JezikFK null becomes Added with JezikFK set to intOdabraniJezikZaEdit, and Update
            ' issues an INSERT for it.
            If IsDBNull(dr(1)) Then
                If dr.RowState = DataRowState.Modified Then
                    dr(1) = intOdabraniJezikZaEdit
                    ' SetAdded is only allowed on an Unchanged row, so AcceptChanges has to come
                    ' first to clear the Modified state.
                    dr.AcceptChanges()
                    dr.SetAdded()
                End If
            End If
        Next

        Try
            daJezikEdit.Update(dtPodaci)
        Catch LocalOLEerror As OleDb.OleDbException
            Call UpisiLog(LocalOLEerror.GetType.ToString, LocalOLEerror.Message, LocalOLEerror.StackTrace, "clsLokalizacija-SacuvajJezikEdit")
            Return False
        Catch Localerror As Exception
            Call UpisiLog(Localerror.GetType.ToString, Localerror.Message, Localerror.StackTrace, "clsLokalizacija-SacuvajJezikEdit")
            Return False
        End Try
        Return True

    End Function
    ''' <summary>
    ''' The value goes into the SELECT's only parameter by position, and the table is cleared before
    ''' Fill so that rows from a previously loaded language are not merged with the new ones; it
    ''' returns False after logging on failure.
    ''' </summary>
    Public Function fncUcitajJezikEdit(dtPodaci As DataTable, intJezikTemp As Integer) As Boolean

        If IsNothing(daJezikEdit) Then Call KreirajAdaptereZaJezikEdit()

        Try
            daJezikEdit.SelectCommand.Parameters.Item(0).Value = intJezikTemp
            dtPodaci.Clear()
            daJezikEdit.Fill(dtPodaci)

        Catch LocalOLEerror As OleDb.OleDbException
            Call UpisiLog(LocalOLEerror.GetType.ToString, LocalOLEerror.Message, LocalOLEerror.StackTrace, "clsLokalizacija-SacuvajJezikEdit")
            Return False
        Catch Localerror As Exception
            Call UpisiLog(Localerror.GetType.ToString, Localerror.Message, Localerror.StackTrace, "clsLokalizacija-SacuvajJezikEdit")
            Return False
        End Try
        Return True

    End Function
    ''' <summary>
    ''' Clearing first means that a blank setting, a setting of "0" or a failed query all leave the
    ''' table empty, so every later PrimeniJezikNa call finds nothing and the existing texts remain.
    ''' </summary>
    Public Sub PostaviJezik()
        PristupBazi.dtJezik.Clear()
        If Podesavanje("Jezik", False) = "" Then Exit Sub
        Dim strJezik As String = Podesavanje("Jezik", False)
        If strJezik = "0" Then Exit Sub
        Dim SQLCommand As New OleDb.OleDbCommand("SELECT IDKontrole, Fraza " &
                                                 "FROM tblJezikDetalji WHERE JezikFK=@JezikFK", cnDoBaze)
        ' The setting is read as a string and assigned to an Integer parameter, so it is converted
        ' when the command runs.
        SQLCommand.Parameters.Add("@JezikFK", OleDb.OleDbType.Integer).Value = strJezik

        Try
            ' Errors are only logged and not rethrown, so callers cannot tell a failed load from
            ' an empty one.
            PristupBazi.dtJezik.Load(SQLCommand.ExecuteReader)

        Catch LocalOLEerror As OleDb.OleDbException
            Call UpisiLog(LocalOLEerror.GetType.ToString, LocalOLEerror.Message, LocalOLEerror.StackTrace, "PristupBazi")
        Catch Localerror As Exception
            Call UpisiLog(Localerror.GetType.ToString, Localerror.Message, Localerror.StackTrace, "PristupBazi")
        Finally
            SQLCommand.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Walks only the form's direct child controls, then the form's own caption. A control's Tag is
    ''' used as the key for Rows.Find on PristupBazi.dtJezik, and Item(1) is the phrase column that
    ''' PostaviJezik loaded after IDKontrole.
    ''' </summary>
    Public Sub PrimeniJezikNaFormu(KojaForma As Form)
        Dim Pom As DataRow

        For Each Kontrola As Control In KojaForma.Controls

            If (IsNothing(Kontrola.Tag)) = False Then 'dodeljen tag lokalizator
                If Len(CStr(Kontrola.Tag)) <> 0 Then
                    Pom = PristupBazi.dtJezik.Rows.Find(Kontrola.Tag)
                    If (IsNothing(Pom) = False) Then 'nadjen lokalizator
                        Kontrola.Text = Pom.Item(1)
                    End If
                End If
            End If
        Next
        If (IsNothing(KojaForma.Tag)) = False Then 'dodeljen tag lokalizator
            If Len(CStr(KojaForma.Tag)) <> 0 Then
                Pom = PristupBazi.dtJezik.Rows.Find(KojaForma.Tag)
                If (IsNothing(Pom) = False) Then 'nadjen lokalizator
                    KojaForma.Text = Pom.Item(1)
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Recursive descent through a layout tree: nested groups are translated and then descended
    ''' into, tabbed groups are handed to ProcessTabbedGroup, which calls back here for each tab,
    ''' and leaf items go to ProcessLayoutControlItem.
    ''' </summary>
    Public Sub PrimeniJezikNaLayout(group As LayoutControlGroup)
        For Each Stavka As BaseLayoutItem In group.Items
            ' Ako je stavka kontejner, rekurzivno obradi
            If TypeOf Stavka Is LayoutControlGroup Then
                If (IsNothing(Stavka.Tag)) = False Then 'dodeljen tag lokalizator
                    If Len(CStr(Stavka.Tag)) <> 0 Then
                        Dim Pom = PristupBazi.dtJezik.Rows.Find(Stavka.Tag)
                        If (IsNothing(Pom) = False) Then 'nadjen lokalizator
                            Stavka.Text = Pom.Item(1)
                        End If
                    End If
                End If
                PrimeniJezikNaLayout(CType(Stavka, LayoutControlGroup))
            End If

            ' Ako je stavka tab kontejner, obradi svaki tab
            If TypeOf Stavka Is TabbedControlGroup Then
                ProcessTabbedGroup(CType(Stavka, TabbedControlGroup))
            End If

            ' Ako je stavka LayoutControlItem, proveri da li sadrži kontrolu
            If TypeOf Stavka Is LayoutControlItem Then
                ProcessLayoutControlItem(CType(Stavka, LayoutControlItem))
            End If
        Next
    End Sub

    ''' <summary>
    ''' The new-item row text and the group panel text come from the fixed phrase IDs 32 and 111;
    ''' column captions come from each column's Tag, and untagged columns or unmatched keys keep
    ''' their current captions.
    ''' </summary>
    Public Sub PrimeniJezikNaGrid(KojiGridView As GridView)
        Dim Pom As DataRow
        Pom = PristupBazi.dtJezik.Rows.Find(32)
        If (IsNothing(Pom) = False) Then 'nadjen lokalizator
            KojiGridView.NewItemRowText = Pom.Item(1)
        End If
        Pom = PristupBazi.dtJezik.Rows.Find(111)
        If (IsNothing(Pom) = False) Then 'nadjen lokalizator
            KojiGridView.GroupPanelText = Pom.Item(1)
        End If
        For Each KolonaGrida As DevExpress.XtraGrid.Columns.GridColumn In KojiGridView.Columns
            If (IsNothing(KolonaGrida.Tag)) = False Then
                If Len(CStr(KolonaGrida.Tag)) <> 0 Then
                    Pom = PristupBazi.dtJezik.Rows.Find(KolonaGrida.Tag)
                    If (IsNothing(Pom) = False) Then 'nadjen lokalizator
                        KolonaGrida.Caption = Pom.Item(1)
                    End If
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Only cells of XRTable controls that sit directly in a band are translated. Each table row
    ''' (named Kolona here) is walked cell by cell, and a tagged cell gets its phrase as its Text.
    ''' </summary>
    Public Sub PrimeniJezikNaReport(KojiIzvestaj As DetailReportBand)
        Dim Pom As DataRow
        For Each Pojas As Band In KojiIzvestaj.Band
            For Each Kontrola As XRControl In Pojas
                If TypeOf Kontrola Is XRTable Then 'tabele mogu da sadrze kontrole sa lokalizatorima
                    For Each Kolona As XRTableRow In CType(Kontrola, XRTable)
                        For Each Celija As XRTableCell In Kolona
                            If (IsNothing(Celija.Tag)) = False Then 'dodeljen tag lokalizator
                                If Len(CStr(Celija.Tag)) <> 0 Then
                                    Pom = PristupBazi.dtJezik.Rows.Find(Celija.Tag)
                                    If (IsNothing(Pom) = False) Then 'nadjen lokalizator
                                        CType(Celija, XRFieldEmbeddableControl).Text = Pom.Item(1)
                                    End If
                                End If
                            End If
                        Next
                    Next
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Same traversal as the DetailReportBand overload, for a whole report's bands.
    ''' </summary>
    Public Sub PrimeniJezikNaReport(KojiIzvestaj As XtraReport)
        Dim Pom As DataRow
        For Each Pojas As Band In KojiIzvestaj.Band
            For Each Kontrola As XRControl In Pojas
                If TypeOf Kontrola Is XRTable Then 'tabele mogu da sadrze kontrole sa lokalizatorima
                    For Each Kolona As XRTableRow In CType(Kontrola, XRTable)
                        For Each Celija As XRTableCell In Kolona
                            If (IsNothing(Celija.Tag)) = False Then 'dodeljen tag lokalizator
                                If Len(CStr(Celija.Tag)) <> 0 Then
                                    Pom = PristupBazi.dtJezik.Rows.Find(Celija.Tag)
                                    If (IsNothing(Pom) = False) Then 'nadjen lokalizator
                                        CType(Celija, XRFieldEmbeddableControl).Text = Pom.Item(1)
                                    End If
                                End If
                            End If
                        Next
                    Next
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Pages and page groups are matched by their own tags. The button loops read
    ''' GrupaDugmica.Ribbon.Items, which is the whole ribbon's item collection, so every
    ''' BarButtonItem and BarSubItem is looked up again for each group, and each pass assigns the
    ''' same caption.
    ''' </summary>
    Public Sub PrimeniJezikNaRibon(KojiRibon As DevExpress.XtraBars.Ribbon.RibbonControl)
        Dim Pom As DataRow

        For Each KartaRibon As DevExpress.XtraBars.Ribbon.RibbonPage In KojiRibon.Pages
            If (IsNothing(KartaRibon.Tag)) = False Then
                If Len(CStr(KartaRibon.Tag)) <> 0 Then
                    Pom = PristupBazi.dtJezik.Rows.Find(KartaRibon.Tag)
                    If (IsNothing(Pom) = False) Then 'nadjen lokalizator
                        KartaRibon.Text = Pom.Item(1)
                    End If
                End If
            End If
            For Each GrupaDugmica As DevExpress.XtraBars.Ribbon.RibbonPageGroup In KartaRibon.Groups
                If (IsNothing(GrupaDugmica.Tag)) = False Then
                    If Len(CStr(GrupaDugmica.Tag)) <> 0 Then
                        Pom = PristupBazi.dtJezik.Rows.Find(GrupaDugmica.Tag)
                        If (IsNothing(Pom) = False) Then 'nadjen lokalizator
                            GrupaDugmica.Text = Pom.Item(1)
                        End If
                    End If
                End If

                For Each ObicnoDugme In GrupaDugmica.Ribbon.Items.OfType(Of BarButtonItem)
                    If (IsNothing(ObicnoDugme.Tag)) = False Then

                        ' Find returns Nothing if no row is found.
                        If Len(CStr(ObicnoDugme.Tag)) <> 0 Then
                            Pom = PristupBazi.dtJezik.Rows.Find(ObicnoDugme.Tag)

                            If (IsNothing(Pom) = False) Then 'nadjen lokalizator
                                ObicnoDugme.Caption = Pom.Item(1)
                            End If
                        End If
                    End If
                Next

                For Each PadajuciStavciDugme In GrupaDugmica.Ribbon.Items.OfType(Of BarSubItem)
                    If (IsNothing(PadajuciStavciDugme.Tag)) = False Then

                        ' Find returns Nothing if no row is found.
                        If Len(CStr(PadajuciStavciDugme.Tag)) <> 0 Then
                            Pom = PristupBazi.dtJezik.Rows.Find(PadajuciStavciDugme.Tag)

                            If (IsNothing(Pom) = False) Then 'nadjen lokalizator
                                PadajuciStavciDugme.Caption = Pom.Item(1)
                            End If
                        End If
                    End If
                Next
            Next

        Next
    End Sub

    ''' <summary>
    ''' Each tab page is a LayoutControlGroup, so it goes back through PrimeniJezikNaLayout. That
    ''' call translates its own items, but not the tab's own caption.
    ''' </summary>
    Private Sub ProcessTabbedGroup(group As TabbedControlGroup)
        For Each Tab As LayoutControlGroup In group.TabPages
            ' Obradi svaki tab kao što bi obradio LayoutControlGroup
            PrimeniJezikNaLayout(Tab)
        Next
    End Sub

    ''' <summary>
    ''' Two independent lookups: the item's Tag sets the layout label, and the hosted control's Tag
    ''' sets the control's text. A single item can therefore get both.
    ''' </summary>
    Private Sub ProcessLayoutControlItem(item As LayoutControlItem)
        ' Ako stavka ima tag
        If (IsNothing(item.Tag)) = False Then 'dodeljen tag lokalizator
            If Len(CStr(item.Tag)) <> 0 Then
                Dim Pom = PristupBazi.dtJezik.Rows.Find(item.Tag)
                If (IsNothing(Pom) = False) Then 'nadjen lokalizator
                    item.Text = Pom.Item(1)
                End If
            End If
        End If

        ' Ako stavka ima kontrolu, proveri da li kontrola ima tag
        If IsNothing(item.Control) = False Then
            If IsNothing(item.Control.Tag) = False Then
                If Len(CStr(item.Control.Tag)) <> 0 Then
                    Dim Pom = PristupBazi.dtJezik.Rows.Find(item.Control.Tag)
                    If (IsNothing(Pom) = False) Then 'nadjen lokalizator
                        ' Specifičan tip, u ovom slučaju ToggleSwitch
                        If item.Control.GetType.ToString = "DevExpress.XtraEditors.ToggleSwitch" Then
                            Dim ts = CType(item.Control, ToggleSwitch)
                            Dim tokeni = CStr(Pom.Item(1)).Split(";"c)
                            If tokeni.Length = 2 Then
                                ts.Properties.OffText = tokeni(0)
                                ts.Properties.OnText = tokeni(1)
                            End If
                        Else
                            item.Control.Text = Pom.Item(1)
                        End If
                    End If
                End If
            End If
        End If
    End Sub


#Region "Dispose"
    ' Track whether Dispose has been called.
    Private disposedValue As Boolean

    ''' <summary>
    ''' The four commands are disposed along with the adapter. The shared connection
    ''' PristupBazi.cnDoBaze is not disposed here, and disposedValue makes a repeated call do
    ''' nothing.
    ''' </summary>
    Private Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                If Not IsNothing(daJezikEdit) Then

                    daJezikEdit.SelectCommand.Dispose()
                    daJezikEdit.InsertCommand.Dispose()
                    daJezikEdit.UpdateCommand.Dispose()
                    daJezikEdit.DeleteCommand.Dispose()
                    daJezikEdit.Dispose()

                End If
            End If
        End If
        Me.disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do Not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
        Dispose(True)
    End Sub
#End Region
End Class
