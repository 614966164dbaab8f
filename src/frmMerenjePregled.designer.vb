<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmMerenjePregled
    Inherits Braroza.frmOsnovna

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMerenjePregled))
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Me.VrstaMerenja = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LayoutPodaci = New DevExpress.XtraLayout.LayoutControl()
        Me.CheckEdit1 = New DevExpress.XtraEditors.CheckEdit()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnXLSX = New DevExpress.XtraEditors.SimpleButton()
        Me.leUslov = New DevExpress.XtraEditors.LookUpEdit()
        Me.deOd = New DevExpress.XtraEditors.DateEdit()
        Me.deDo = New DevExpress.XtraEditors.DateEdit()
        Me.grdPodaci = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Godina = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Komitent = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.KomitentNaziv = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Prevoznik = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PrevoznikNaziv = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Roba = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RobaNaziv = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PoznataTara = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Parametar1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Parametar2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Parametar3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Parametar4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Zakljuceno = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.UpisanoRucno = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RBrMerenja = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DatumIVreme = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.VrstaNaziv = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Uslov = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TipNaziv = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Vozac = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LkBroj = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RegistarskaOznaka = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Izmereno = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Ambalaza = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Vaga = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.VagaNaziv = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Operater = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.OperaterNaziv = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Neto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Stornirano = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcPeriodDo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcPeriodOd = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcUslovPretrage = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.colID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGrad = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAdresa = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTelefon = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPIB = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNaziv = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnObrisi = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.LayoutPodaci, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutPodaci.SuspendLayout()
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.leUslov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdPodaci, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcPeriodDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcPeriodOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcUslovPretrage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnSnimi
        '
        Me.btnSnimi.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.btnSnimi.Appearance.Options.UseFont = True
        Me.btnSnimi.ImageOptions.Image = CType(resources.GetObject("btnSnimi.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSnimi.LookAndFeel.SkinName = "Pumpkin"
        Me.btnSnimi.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnSnimi.Visible = False
        '
        'btnStampa
        '
        Me.btnStampa.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.btnStampa.Appearance.Options.UseFont = True
        Me.btnStampa.Enabled = True
        Me.btnStampa.ImageOptions.Image = CType(resources.GetObject("btnStampa.ImageOptions.Image"), System.Drawing.Image)
        Me.btnStampa.Location = New System.Drawing.Point(9, 491)
        Me.btnStampa.LookAndFeel.SkinName = "Pumpkin"
        Me.btnStampa.LookAndFeel.UseDefaultLookAndFeel = False
        '
        'btnZatvori
        '
        Me.btnZatvori.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.btnZatvori.Appearance.Options.UseFont = True
        Me.btnZatvori.ImageOptions.Image = CType(resources.GetObject("btnZatvori.ImageOptions.Image"), System.Drawing.Image)
        Me.btnZatvori.LookAndFeel.SkinName = "Pumpkin"
        Me.btnZatvori.LookAndFeel.UseDefaultLookAndFeel = False
        '
        'btnNovi
        '
        Me.btnNovi.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.btnNovi.Appearance.Options.UseFont = True
        Me.btnNovi.Enabled = True
        Me.btnNovi.ImageOptions.Image = CType(resources.GetObject("btnNovi.ImageOptions.Image"), System.Drawing.Image)
        Me.btnNovi.LookAndFeel.SkinName = "Pumpkin"
        Me.btnNovi.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnNovi.Visible = False
        '
        'VrstaMerenja
        '
        Me.VrstaMerenja.Caption = "VrstaMerenja"
        Me.VrstaMerenja.FieldName = "VrstaMerenja"
        Me.VrstaMerenja.Name = "VrstaMerenja"
        Me.VrstaMerenja.Width = 20
        '
        'LayoutPodaci
        '
        Me.LayoutPodaci.AllowCustomization = False
        Me.LayoutPodaci.Controls.Add(Me.CheckEdit1)
        Me.LayoutPodaci.Controls.Add(Me.SimpleButton1)
        Me.LayoutPodaci.Controls.Add(Me.btnXLSX)
        Me.LayoutPodaci.Controls.Add(Me.leUslov)
        Me.LayoutPodaci.Controls.Add(Me.deOd)
        Me.LayoutPodaci.Controls.Add(Me.deDo)
        Me.LayoutPodaci.Controls.Add(Me.grdPodaci)
        Me.LayoutPodaci.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutPodaci.Location = New System.Drawing.Point(0, 0)
        Me.LayoutPodaci.Name = "LayoutPodaci"
        Me.LayoutPodaci.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(804, 201, 450, 400)
        Me.LayoutPodaci.OptionsFocus.MoveFocusDirection = DevExpress.XtraLayout.MoveFocusDirection.AcrossThenDown
        Me.LayoutPodaci.Root = Me.LayoutControlGroup1
        Me.LayoutPodaci.Size = New System.Drawing.Size(876, 483)
        Me.LayoutPodaci.TabIndex = 4
        Me.LayoutPodaci.Text = "LayoutControl1"
        '
        'CheckEdit1
        '
        Me.CheckEdit1.EnterMoveNextControl = True
        Me.CheckEdit1.Location = New System.Drawing.Point(704, 14)
        Me.CheckEdit1.Name = "CheckEdit1"
        Me.CheckEdit1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.CheckEdit1.Properties.Appearance.Options.UseFont = True
        Me.CheckEdit1.Properties.Caption = "Dodatni parametri"
        Me.CheckEdit1.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.CheckEdit1.Size = New System.Drawing.Size(160, 23)
        Me.CheckEdit1.StyleController = Me.LayoutPodaci
        Me.CheckEdit1.TabIndex = 24
        Me.CheckEdit1.Tag = "208"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.AutoWidthInLayoutControl = True
        Me.SimpleButton1.ImageOptions.Image = CType(resources.GetObject("SimpleButton1.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton1.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.SimpleButton1.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.SimpleButton1.Location = New System.Drawing.Point(386, 12)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(120, 28)
        Me.SimpleButton1.StyleController = Me.LayoutPodaci
        Me.SimpleButton1.TabIndex = 23
        Me.SimpleButton1.Tag = "210"
        Me.SimpleButton1.Text = "Štampa pregleda"
        '
        'btnXLSX
        '
        Me.btnXLSX.ImageOptions.Image = CType(resources.GetObject("btnXLSX.ImageOptions.Image"), System.Drawing.Image)
        Me.btnXLSX.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnXLSX.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnXLSX.Location = New System.Drawing.Point(262, 12)
        Me.btnXLSX.Name = "btnXLSX"
        Me.btnXLSX.Size = New System.Drawing.Size(120, 28)
        Me.btnXLSX.StyleController = Me.LayoutPodaci
        Me.btnXLSX.TabIndex = 22
        Me.btnXLSX.Tag = "209"
        Me.btnXLSX.Text = "Izvoz podataka"
        '
        'leUslov
        '
        Me.leUslov.EnterMoveNextControl = True
        Me.leUslov.Location = New System.Drawing.Point(139, 12)
        Me.leUslov.Name = "leUslov"
        Me.leUslov.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.leUslov.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.leUslov.Properties.Appearance.Options.UseFont = True
        Me.leUslov.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.leUslov.Properties.AppearanceDropDown.Options.UseFont = True
        Me.leUslov.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.leUslov.Properties.BestFitRowCount = 20
        Me.leUslov.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.leUslov.Properties.DropDownRows = 20
        Me.leUslov.Properties.NullText = ""
        Me.leUslov.Properties.PopupFilterMode = DevExpress.XtraEditors.PopupFilterMode.StartsWith
        Me.leUslov.Properties.ShowFooter = False
        Me.leUslov.Properties.ShowHeader = False
        Me.leUslov.Properties.UseDropDownRowsAsMaxCount = True
        Me.leUslov.Size = New System.Drawing.Size(119, 28)
        Me.leUslov.StyleController = Me.LayoutPodaci
        Me.leUslov.TabIndex = 6
        '
        'deOd
        '
        Me.deOd.EditValue = Nothing
        Me.deOd.EnterMoveNextControl = True
        Me.deOd.Location = New System.Drawing.Point(593, 12)
        Me.deOd.Name = "deOd"
        Me.deOd.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.deOd.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.deOd.Properties.Appearance.Options.UseFont = True
        Me.deOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deOd.Size = New System.Drawing.Size(40, 28)
        Me.deOd.StyleController = Me.LayoutPodaci
        Me.deOd.TabIndex = 5
        '
        'deDo
        '
        Me.deDo.EditValue = Nothing
        Me.deDo.EnterMoveNextControl = True
        Me.deDo.Location = New System.Drawing.Point(660, 12)
        Me.deDo.Name = "deDo"
        Me.deDo.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.deDo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.deDo.Properties.Appearance.Options.UseFont = True
        Me.deDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deDo.Size = New System.Drawing.Size(40, 28)
        Me.deDo.StyleController = Me.LayoutPodaci
        Me.deDo.TabIndex = 4
        '
        'grdPodaci
        '
        Me.grdPodaci.Location = New System.Drawing.Point(12, 54)
        Me.grdPodaci.MainView = Me.GridView1
        Me.grdPodaci.Name = "grdPodaci"
        Me.grdPodaci.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1, Me.RepositoryItemCheckEdit2, Me.RepositoryItemComboBox1, Me.RepositoryItemLookUpEdit1})
        Me.grdPodaci.Size = New System.Drawing.Size(852, 417)
        Me.grdPodaci.TabIndex = 3
        Me.grdPodaci.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.GridView1.Appearance.FooterPanel.ForeColor = System.Drawing.Color.DarkRed
        Me.GridView1.Appearance.FooterPanel.Options.UseFont = True
        Me.GridView1.Appearance.FooterPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.FooterPanel.Options.UseTextOptions = True
        Me.GridView1.Appearance.FooterPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView1.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.GridView1.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView1.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView1.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.GridView1.Appearance.Row.Options.UseFont = True
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ID, Me.Godina, Me.Komitent, Me.KomitentNaziv, Me.Prevoznik, Me.PrevoznikNaziv, Me.Roba, Me.RobaNaziv, Me.PoznataTara, Me.Parametar1, Me.Parametar2, Me.Parametar3, Me.Parametar4, Me.Zakljuceno, Me.UpisanoRucno, Me.RBrMerenja, Me.DatumIVreme, Me.VrstaMerenja, Me.VrstaNaziv, Me.Uslov, Me.TipNaziv, Me.Vozac, Me.LkBroj, Me.RegistarskaOznaka, Me.Izmereno, Me.Ambalaza, Me.Vaga, Me.VagaNaziv, Me.Operater, Me.OperaterNaziv, Me.Neto, Me.Stornirano})
        GridFormatRule1.ApplyToRow = True
        GridFormatRule1.Column = Me.VrstaMerenja
        GridFormatRule1.Name = "Format0"
        FormatConditionRuleValue1.Appearance.Font = New System.Drawing.Font("Tahoma", 10.75!, System.Drawing.FontStyle.Bold)
        FormatConditionRuleValue1.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        FormatConditionRuleValue1.Appearance.Options.UseFont = True
        FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue1.Value1 = "3"
        GridFormatRule1.Rule = FormatConditionRuleValue1
        Me.GridView1.FormatRules.Add(GridFormatRule1)
        Me.GridView1.GridControl = Me.grdPodaci
        Me.GridView1.GroupPanelText = "Prevuci naziv kolone ovde za grupisanja podataka"
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AlignGroupSummaryInGroupRow = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.AllowFixedGroups = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.AllowGroupExpandAnimation = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsBehavior.SummariesIgnoreNullValues = True
        Me.GridView1.OptionsCustomization.AllowColumnMoving = False
        Me.GridView1.OptionsCustomization.AllowFilter = False
        Me.GridView1.OptionsCustomization.AllowGroup = False
        Me.GridView1.OptionsCustomization.AllowQuickHideColumns = False
        Me.GridView1.OptionsFilter.AllowAutoFilterConditionChange = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsMenu.EnableColumnMenu = False
        Me.GridView1.OptionsMenu.EnableFooterMenu = False
        Me.GridView1.OptionsMenu.ShowAutoFilterRowItem = False
        Me.GridView1.OptionsMenu.ShowDateTimeGroupIntervalItems = False
        Me.GridView1.OptionsMenu.ShowGroupSortSummaryItems = False
        Me.GridView1.OptionsMenu.ShowSplitItem = False
        Me.GridView1.OptionsNavigation.AutoFocusNewRow = True
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowDetailButtons = False
        Me.GridView1.OptionsView.ShowFooter = True
        Me.GridView1.OptionsView.ShowGroupExpandCollapseButtons = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowIndicator = False
        '
        'ID
        '
        Me.ID.AppearanceCell.Options.UseTextOptions = True
        Me.ID.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ID.Caption = "Br."
        Me.ID.FieldName = "ID"
        Me.ID.Name = "ID"
        Me.ID.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "ID", "{0}")})
        Me.ID.Tag = "145"
        Me.ID.Visible = True
        Me.ID.VisibleIndex = 0
        Me.ID.Width = 26
        '
        'Godina
        '
        Me.Godina.Caption = "Godina"
        Me.Godina.FieldName = "Godina"
        Me.Godina.Name = "Godina"
        Me.Godina.Width = 20
        '
        'Komitent
        '
        Me.Komitent.Caption = "Komitent"
        Me.Komitent.FieldName = "Komitent"
        Me.Komitent.Name = "Komitent"
        Me.Komitent.Width = 20
        '
        'KomitentNaziv
        '
        Me.KomitentNaziv.Caption = "Komitent"
        Me.KomitentNaziv.FieldName = "KomitentNaziv"
        Me.KomitentNaziv.Name = "KomitentNaziv"
        Me.KomitentNaziv.OptionsFilter.AllowFilter = False
        Me.KomitentNaziv.Tag = "91"
        Me.KomitentNaziv.Visible = True
        Me.KomitentNaziv.VisibleIndex = 4
        Me.KomitentNaziv.Width = 20
        '
        'Prevoznik
        '
        Me.Prevoznik.Caption = "Prevoznik"
        Me.Prevoznik.FieldName = "Prevoznik"
        Me.Prevoznik.Name = "Prevoznik"
        Me.Prevoznik.Width = 20
        '
        'PrevoznikNaziv
        '
        Me.PrevoznikNaziv.Caption = "Prevoznik"
        Me.PrevoznikNaziv.FieldName = "PrevoznikNaziv"
        Me.PrevoznikNaziv.Name = "PrevoznikNaziv"
        Me.PrevoznikNaziv.Tag = "92"
        Me.PrevoznikNaziv.Visible = True
        Me.PrevoznikNaziv.VisibleIndex = 5
        Me.PrevoznikNaziv.Width = 20
        '
        'Roba
        '
        Me.Roba.Caption = "Roba"
        Me.Roba.FieldName = "Roba"
        Me.Roba.Name = "Roba"
        Me.Roba.Width = 20
        '
        'RobaNaziv
        '
        Me.RobaNaziv.Caption = "Roba"
        Me.RobaNaziv.FieldName = "RobaNaziv"
        Me.RobaNaziv.Name = "RobaNaziv"
        Me.RobaNaziv.Tag = "60"
        Me.RobaNaziv.Visible = True
        Me.RobaNaziv.VisibleIndex = 8
        Me.RobaNaziv.Width = 74
        '
        'PoznataTara
        '
        Me.PoznataTara.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PoznataTara.AppearanceCell.Options.UseBackColor = True
        Me.PoznataTara.AppearanceCell.Options.UseTextOptions = True
        Me.PoznataTara.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.PoznataTara.Caption = "Tara"
        Me.PoznataTara.FieldName = "PoznataTara"
        Me.PoznataTara.Name = "PoznataTara"
        Me.PoznataTara.Width = 39
        '
        'Parametar1
        '
        Me.Parametar1.Caption = "Parametar1"
        Me.Parametar1.FieldName = "Parametar1"
        Me.Parametar1.Name = "Parametar1"
        Me.Parametar1.Width = 20
        '
        'Parametar2
        '
        Me.Parametar2.Caption = "Parametar2"
        Me.Parametar2.FieldName = "Parametar2"
        Me.Parametar2.Name = "Parametar2"
        Me.Parametar2.Width = 20
        '
        'Parametar3
        '
        Me.Parametar3.Caption = "Parametar3"
        Me.Parametar3.FieldName = "Parametar3"
        Me.Parametar3.Name = "Parametar3"
        Me.Parametar3.Width = 20
        '
        'Parametar4
        '
        Me.Parametar4.Caption = "Parametar4"
        Me.Parametar4.FieldName = "Parametar4"
        Me.Parametar4.Name = "Parametar4"
        Me.Parametar4.Width = 20
        '
        'Zakljuceno
        '
        Me.Zakljuceno.Caption = "Zaklj."
        Me.Zakljuceno.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.Zakljuceno.FieldName = "Zakljuceno"
        Me.Zakljuceno.Name = "Zakljuceno"
        Me.Zakljuceno.OptionsColumn.FixedWidth = True
        Me.Zakljuceno.Tag = "207"
        Me.Zakljuceno.Visible = True
        Me.Zakljuceno.VisibleIndex = 12
        Me.Zakljuceno.Width = 60
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'UpisanoRucno
        '
        Me.UpisanoRucno.Caption = "Ručno"
        Me.UpisanoRucno.ColumnEdit = Me.RepositoryItemCheckEdit2
        Me.UpisanoRucno.FieldName = "UpisanoRucno"
        Me.UpisanoRucno.Name = "UpisanoRucno"
        Me.UpisanoRucno.OptionsColumn.FixedWidth = True
        Me.UpisanoRucno.Tag = "148"
        Me.UpisanoRucno.Visible = True
        Me.UpisanoRucno.VisibleIndex = 11
        Me.UpisanoRucno.Width = 60
        '
        'RepositoryItemCheckEdit2
        '
        Me.RepositoryItemCheckEdit2.AutoHeight = False
        Me.RepositoryItemCheckEdit2.Name = "RepositoryItemCheckEdit2"
        '
        'RBrMerenja
        '
        Me.RBrMerenja.AppearanceCell.Options.UseTextOptions = True
        Me.RBrMerenja.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.RBrMerenja.Caption = "Merenje"
        Me.RBrMerenja.FieldName = "RBrMerenja"
        Me.RBrMerenja.Name = "RBrMerenja"
        Me.RBrMerenja.Width = 40
        '
        'DatumIVreme
        '
        Me.DatumIVreme.Caption = "Datum i vreme"
        Me.DatumIVreme.DisplayFormat.FormatString = "g"
        Me.DatumIVreme.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DatumIVreme.FieldName = "DatumIVreme"
        Me.DatumIVreme.Name = "DatumIVreme"
        Me.DatumIVreme.OptionsColumn.FixedWidth = True
        Me.DatumIVreme.Tag = "104"
        Me.DatumIVreme.Visible = True
        Me.DatumIVreme.VisibleIndex = 3
        Me.DatumIVreme.Width = 130
        '
        'VrstaNaziv
        '
        Me.VrstaNaziv.Caption = "Vrsta"
        Me.VrstaNaziv.FieldName = "VrstaNaziv"
        Me.VrstaNaziv.Name = "VrstaNaziv"
        Me.VrstaNaziv.OptionsColumn.FixedWidth = True
        Me.VrstaNaziv.Tag = "146"
        Me.VrstaNaziv.Visible = True
        Me.VrstaNaziv.VisibleIndex = 1
        Me.VrstaNaziv.Width = 130
        '
        'Uslov
        '
        Me.Uslov.Caption = "Uslov"
        Me.Uslov.FieldName = "Uslov"
        Me.Uslov.Name = "Uslov"
        Me.Uslov.Width = 20
        '
        'TipNaziv
        '
        Me.TipNaziv.Caption = "Tip"
        Me.TipNaziv.FieldName = "TipNaziv"
        Me.TipNaziv.Name = "TipNaziv"
        Me.TipNaziv.OptionsColumn.FixedWidth = True
        Me.TipNaziv.Visible = True
        Me.TipNaziv.VisibleIndex = 2
        Me.TipNaziv.Width = 60
        '
        'Vozac
        '
        Me.Vozac.Caption = "Vozac"
        Me.Vozac.FieldName = "Vozac"
        Me.Vozac.Name = "Vozac"
        Me.Vozac.Tag = "102"
        Me.Vozac.Visible = True
        Me.Vozac.VisibleIndex = 6
        Me.Vozac.Width = 20
        '
        'LkBroj
        '
        Me.LkBroj.Caption = "LkBroj"
        Me.LkBroj.FieldName = "LkBroj"
        Me.LkBroj.Name = "LkBroj"
        Me.LkBroj.Width = 28
        '
        'RegistarskaOznaka
        '
        Me.RegistarskaOznaka.Caption = "Broj vozila"
        Me.RegistarskaOznaka.FieldName = "RegistarskaOznaka"
        Me.RegistarskaOznaka.Name = "RegistarskaOznaka"
        Me.RegistarskaOznaka.OptionsColumn.FixedWidth = True
        Me.RegistarskaOznaka.Tag = "89"
        Me.RegistarskaOznaka.Visible = True
        Me.RegistarskaOznaka.VisibleIndex = 7
        Me.RegistarskaOznaka.Width = 90
        '
        'Izmereno
        '
        Me.Izmereno.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Izmereno.AppearanceCell.Options.UseBackColor = True
        Me.Izmereno.AppearanceCell.Options.UseTextOptions = True
        Me.Izmereno.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Izmereno.Caption = "Izmereno"
        Me.Izmereno.FieldName = "Izmereno"
        Me.Izmereno.Name = "Izmereno"
        Me.Izmereno.OptionsColumn.FixedWidth = True
        Me.Izmereno.Tag = "105"
        Me.Izmereno.Visible = True
        Me.Izmereno.VisibleIndex = 9
        Me.Izmereno.Width = 80
        '
        'Ambalaza
        '
        Me.Ambalaza.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Ambalaza.AppearanceCell.Options.UseBackColor = True
        Me.Ambalaza.AppearanceCell.Options.UseTextOptions = True
        Me.Ambalaza.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Ambalaza.Caption = "Ambalaža"
        Me.Ambalaza.FieldName = "Ambalaza"
        Me.Ambalaza.Name = "Ambalaza"
        Me.Ambalaza.Width = 43
        '
        'Vaga
        '
        Me.Vaga.Caption = "Vaga"
        Me.Vaga.FieldName = "Vaga"
        Me.Vaga.Name = "Vaga"
        Me.Vaga.Width = 27
        '
        'VagaNaziv
        '
        Me.VagaNaziv.Caption = "Vaga"
        Me.VagaNaziv.FieldName = "VagaNaziv"
        Me.VagaNaziv.Name = "VagaNaziv"
        Me.VagaNaziv.Tag = "169"
        Me.VagaNaziv.Width = 34
        '
        'Operater
        '
        Me.Operater.Caption = "Operater"
        Me.Operater.FieldName = "Operater"
        Me.Operater.Name = "Operater"
        Me.Operater.Width = 20
        '
        'OperaterNaziv
        '
        Me.OperaterNaziv.Caption = "Vagar"
        Me.OperaterNaziv.FieldName = "OperaterNaziv"
        Me.OperaterNaziv.Name = "OperaterNaziv"
        Me.OperaterNaziv.Width = 45
        '
        'Neto
        '
        Me.Neto.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Neto.AppearanceCell.Options.UseBackColor = True
        Me.Neto.AppearanceCell.Options.UseTextOptions = True
        Me.Neto.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Neto.Caption = "Neto"
        Me.Neto.FieldName = "Neto"
        Me.Neto.Name = "Neto"
        Me.Neto.OptionsColumn.FixedWidth = True
        Me.Neto.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Neto", "{0}")})
        Me.Neto.Tag = "147"
        Me.Neto.Visible = True
        Me.Neto.VisibleIndex = 10
        Me.Neto.Width = 80
        '
        'Stornirano
        '
        Me.Stornirano.Caption = "Stornirano"
        Me.Stornirano.FieldName = "Stornirano"
        Me.Stornirano.Name = "Stornirano"
        '
        'RepositoryItemComboBox1
        '
        Me.RepositoryItemComboBox1.AutoHeight = False
        Me.RepositoryItemComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox1.Name = "RepositoryItemComboBox1"
        '
        'RepositoryItemLookUpEdit1
        '
        Me.RepositoryItemLookUpEdit1.AutoHeight = False
        Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit1.DisplayMember = "VrstaNaziv"
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        Me.RepositoryItemLookUpEdit1.ValueMember = "VrstaNaziv"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "Root"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.lcPeriodDo, Me.lcPeriodOd, Me.lcUslovPretrage, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(876, 483)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.grdPodaci
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 42)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(104, 24)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(856, 421)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'lcPeriodDo
        '
        Me.lcPeriodDo.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.lcPeriodDo.AppearanceItemCaption.Options.UseFont = True
        Me.lcPeriodDo.Control = Me.deDo
        Me.lcPeriodDo.Location = New System.Drawing.Point(625, 0)
        Me.lcPeriodDo.MaxSize = New System.Drawing.Size(167, 0)
        Me.lcPeriodDo.MinSize = New System.Drawing.Size(67, 32)
        Me.lcPeriodDo.Name = "lcPeriodDo"
        Me.lcPeriodDo.Size = New System.Drawing.Size(67, 32)
        Me.lcPeriodDo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcPeriodDo.Tag = "144"
        Me.lcPeriodDo.Text = "do"
        Me.lcPeriodDo.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.lcPeriodDo.TextSize = New System.Drawing.Size(18, 19)
        Me.lcPeriodDo.TextToControlDistance = 5
        '
        'lcPeriodOd
        '
        Me.lcPeriodOd.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.lcPeriodOd.AppearanceItemCaption.Options.UseFont = True
        Me.lcPeriodOd.Control = Me.deOd
        Me.lcPeriodOd.Location = New System.Drawing.Point(508, 0)
        Me.lcPeriodOd.MaxSize = New System.Drawing.Size(217, 0)
        Me.lcPeriodOd.MinSize = New System.Drawing.Size(117, 32)
        Me.lcPeriodOd.Name = "lcPeriodOd"
        Me.lcPeriodOd.Size = New System.Drawing.Size(117, 32)
        Me.lcPeriodOd.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcPeriodOd.Tag = "143"
        Me.lcPeriodOd.Text = "Period od"
        Me.lcPeriodOd.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.lcPeriodOd.TextSize = New System.Drawing.Size(68, 19)
        Me.lcPeriodOd.TextToControlDistance = 5
        '
        'lcUslovPretrage
        '
        Me.lcUslovPretrage.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.lcUslovPretrage.AppearanceItemCaption.Options.UseFont = True
        Me.lcUslovPretrage.Control = Me.leUslov
        Me.lcUslovPretrage.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.lcUslovPretrage.Location = New System.Drawing.Point(0, 0)
        Me.lcUslovPretrage.MaxSize = New System.Drawing.Size(381, 0)
        Me.lcUslovPretrage.MinSize = New System.Drawing.Size(181, 32)
        Me.lcUslovPretrage.Name = "lcUslovPretrage"
        Me.lcUslovPretrage.Size = New System.Drawing.Size(250, 32)
        Me.lcUslovPretrage.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcUslovPretrage.Tag = "112"
        Me.lcUslovPretrage.Text = "Uslov za pretragu"
        Me.lcUslovPretrage.TextSize = New System.Drawing.Size(124, 19)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 32)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(856, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(498, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 32)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.BestFitWeight = 150
        Me.LayoutControlItem2.Control = Me.btnXLSX
        Me.LayoutControlItem2.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.LayoutControlItem2.Location = New System.Drawing.Point(250, 0)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(154, 0)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(124, 26)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(124, 32)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.BestFitWeight = 200
        Me.LayoutControlItem3.Control = Me.SimpleButton1
        Me.LayoutControlItem3.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.LayoutControlItem3.Location = New System.Drawing.Point(374, 0)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(154, 0)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(124, 26)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(124, 32)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.CheckEdit1
        Me.LayoutControlItem4.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.LayoutControlItem4.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.LayoutControlItem4.Location = New System.Drawing.Point(692, 0)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(164, 27)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(164, 27)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(164, 32)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        Me.LayoutControlItem4.TrimClientAreaToControl = False
        '
        'colID
        '
        Me.colID.AppearanceCell.Options.UseTextOptions = True
        Me.colID.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colID.Caption = "ID"
        Me.colID.FieldName = "ID"
        Me.colID.Name = "colID"
        Me.colID.Tag = "45"
        Me.colID.Visible = True
        Me.colID.VisibleIndex = 0
        Me.colID.Width = 58
        '
        'colGrad
        '
        Me.colGrad.AppearanceCell.Options.UseTextOptions = True
        Me.colGrad.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colGrad.Caption = "Grad"
        Me.colGrad.FieldName = "Grad"
        Me.colGrad.Name = "colGrad"
        Me.colGrad.Tag = "2"
        Me.colGrad.UnboundType = DevExpress.Data.UnboundColumnType.[Object]
        Me.colGrad.Visible = True
        Me.colGrad.VisibleIndex = 1
        Me.colGrad.Width = 67
        '
        'colAdresa
        '
        Me.colAdresa.Caption = "Adresa"
        Me.colAdresa.FieldName = "Adresa"
        Me.colAdresa.Name = "colAdresa"
        Me.colAdresa.Tag = "3"
        Me.colAdresa.Visible = True
        Me.colAdresa.VisibleIndex = 2
        Me.colAdresa.Width = 100
        '
        'colTelefon
        '
        Me.colTelefon.Caption = "Telefon"
        Me.colTelefon.FieldName = "Telefon"
        Me.colTelefon.Name = "colTelefon"
        Me.colTelefon.Tag = "10"
        Me.colTelefon.Visible = True
        Me.colTelefon.VisibleIndex = 3
        Me.colTelefon.Width = 116
        '
        'colPIB
        '
        Me.colPIB.Caption = "PIB"
        Me.colPIB.FieldName = "PIB"
        Me.colPIB.Name = "colPIB"
        '
        'colNaziv
        '
        Me.colNaziv.Caption = "Naziv"
        Me.colNaziv.FieldName = "Naziv"
        Me.colNaziv.Name = "colNaziv"
        Me.colNaziv.Tag = "46"
        Me.colNaziv.Visible = True
        Me.colNaziv.VisibleIndex = 1
        Me.colNaziv.Width = 114
        '
        'btnObrisi
        '
        Me.btnObrisi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnObrisi.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.btnObrisi.Appearance.Options.UseFont = True
        Me.btnObrisi.ImageOptions.Image = CType(resources.GetObject("btnObrisi.ImageOptions.Image"), System.Drawing.Image)
        Me.btnObrisi.Location = New System.Drawing.Point(582, 491)
        Me.btnObrisi.Name = "btnObrisi"
        Me.btnObrisi.Size = New System.Drawing.Size(140, 35)
        Me.btnObrisi.TabIndex = 5
        Me.btnObrisi.TabStop = False
        Me.btnObrisi.Tag = "227"
        Me.btnObrisi.Text = "Obriši"
        Me.btnObrisi.Visible = False
        '
        'frmMerenjePregled
        '
        Me.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.BackwardDiagonal
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(876, 534)
        Me.Controls.Add(Me.btnObrisi)
        Me.Controls.Add(Me.LayoutPodaci)
        Me.Location = New System.Drawing.Point(0, 0)
        Me.LookAndFeel.TouchUIMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "frmMerenjePregled"
        Me.Tag = "130"
        Me.Text = "Pregled merenja"
        Me.Controls.SetChildIndex(Me.btnNovi, 0)
        Me.Controls.SetChildIndex(Me.btnSnimi, 0)
        Me.Controls.SetChildIndex(Me.btnStampa, 0)
        Me.Controls.SetChildIndex(Me.btnZatvori, 0)
        Me.Controls.SetChildIndex(Me.LayoutPodaci, 0)
        Me.Controls.SetChildIndex(Me.btnObrisi, 0)
        CType(Me.LayoutPodaci, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutPodaci.ResumeLayout(False)
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.leUslov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdPodaci, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcPeriodDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcPeriodOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcUslovPretrage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutPodaci As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents grdPodaci As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGrad As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAdresa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTelefon As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPIB As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNaziv As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Godina As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Komitent As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents KomitentNaziv As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Prevoznik As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PrevoznikNaziv As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Roba As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RobaNaziv As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PoznataTara As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Parametar1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Parametar2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Parametar3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Parametar4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Zakljuceno As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents UpisanoRucno As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RBrMerenja As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DatumIVreme As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents VrstaMerenja As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents VrstaNaziv As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Uslov As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TipNaziv As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Vozac As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LkBroj As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RegistarskaOznaka As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Izmereno As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Ambalaza As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Vaga As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents VagaNaziv As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Operater As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents OperaterNaziv As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RepositoryItemCheckEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RepositoryItemComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents deOd As DevExpress.XtraEditors.DateEdit
    Friend WithEvents deDo As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lcPeriodDo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcPeriodOd As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents leUslov As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lcUslovPretrage As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents Neto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnXLSX As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Stornirano As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CheckEdit1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnObrisi As DevExpress.XtraEditors.SimpleButton
End Class
