<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmPodesavanjeDispleja
    Inherits frmOsnovna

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPodesavanjeDispleja))
        Me.LayoutPodaci = New DevExpress.XtraLayout.LayoutControl()
        Me.txtNaziv = New DevExpress.XtraEditors.TextEdit()
        Me.txtID = New DevExpress.XtraEditors.TextEdit()
        Me.grdDispleji = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNaziv = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colModel = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.leModelGrid = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colPoreskaStopa = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.leModel = New DevExpress.XtraEditors.LookUpEdit()
        Me.lePort = New DevExpress.XtraEditors.LookUpEdit()
        Me.leParnost = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtBrojStopBitova = New DevExpress.XtraEditors.LookUpEdit()
        Me.leBrzina = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtBrojBitova = New DevExpress.XtraEditors.LookUpEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lblID = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblNaziv = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lblModel = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblPort = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblBrojStopBitova = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblBrojBitova = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblParnost = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblBrzina = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.LayoutPodaci, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutPodaci.SuspendLayout()
        CType(Me.txtNaziv.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdDispleji, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.leModelGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.leModel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lePort.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.leParnost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBrojStopBitova.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.leBrzina.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBrojBitova.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblNaziv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblModel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblBrojStopBitova, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblBrojBitova, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblParnost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblBrzina, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnSnimi
        '
        Me.btnSnimi.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.btnSnimi.Appearance.Options.UseFont = True
        Me.btnSnimi.ImageOptions.Image = CType(resources.GetObject("btnSnimi.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSnimi.LookAndFeel.SkinName = "Pumpkin"
        Me.btnSnimi.LookAndFeel.UseDefaultLookAndFeel = False
        '
        'btnStampa
        '
        Me.btnStampa.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.btnStampa.Appearance.Options.UseFont = True
        Me.btnStampa.ImageOptions.Image = CType(resources.GetObject("btnStampa.ImageOptions.Image"), System.Drawing.Image)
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
        '
        'LayoutPodaci
        '
        Me.LayoutPodaci.AllowCustomization = False
        Me.LayoutPodaci.Controls.Add(Me.txtNaziv)
        Me.LayoutPodaci.Controls.Add(Me.txtID)
        Me.LayoutPodaci.Controls.Add(Me.grdDispleji)
        Me.LayoutPodaci.Controls.Add(Me.leModel)
        Me.LayoutPodaci.Controls.Add(Me.lePort)
        Me.LayoutPodaci.Controls.Add(Me.leParnost)
        Me.LayoutPodaci.Controls.Add(Me.txtBrojStopBitova)
        Me.LayoutPodaci.Controls.Add(Me.leBrzina)
        Me.LayoutPodaci.Controls.Add(Me.txtBrojBitova)
        Me.LayoutPodaci.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutPodaci.Location = New System.Drawing.Point(0, 0)
        Me.LayoutPodaci.Name = "LayoutPodaci"
        Me.LayoutPodaci.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(804, 233, 450, 400)
        Me.LayoutPodaci.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutPodaci.OptionsFocus.MoveFocusDirection = DevExpress.XtraLayout.MoveFocusDirection.DownThenAcross
        Me.LayoutPodaci.Root = Me.LayoutControlGroup1
        Me.LayoutPodaci.Size = New System.Drawing.Size(876, 483)
        Me.LayoutPodaci.TabIndex = 4
        Me.LayoutPodaci.Text = "LayoutControl1"
        '
        'txtNaziv
        '
        Me.txtNaziv.EnterMoveNextControl = True
        Me.txtNaziv.Location = New System.Drawing.Point(169, 68)
        Me.txtNaziv.Name = "txtNaziv"
        Me.txtNaziv.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.txtNaziv.Properties.Appearance.Options.UseFont = True
        Me.txtNaziv.Size = New System.Drawing.Size(234, 28)
        Me.txtNaziv.StyleController = Me.LayoutPodaci
        Me.txtNaziv.TabIndex = 3
        '
        'txtID
        '
        Me.txtID.EnterMoveNextControl = True
        Me.txtID.Location = New System.Drawing.Point(169, 36)
        Me.txtID.Name = "txtID"
        Me.txtID.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.txtID.Properties.Appearance.Options.UseFont = True
        Me.txtID.Properties.ReadOnly = True
        Me.txtID.Size = New System.Drawing.Size(57, 28)
        Me.txtID.StyleController = Me.LayoutPodaci
        Me.txtID.TabIndex = 0
        Me.txtID.TabStop = False
        '
        'grdDispleji
        '
        Me.grdDispleji.Location = New System.Drawing.Point(428, 36)
        Me.grdDispleji.MainView = Me.GridView1
        Me.grdDispleji.Name = "grdDispleji"
        Me.grdDispleji.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.leModelGrid})
        Me.grdDispleji.Size = New System.Drawing.Size(394, 389)
        Me.grdDispleji.TabIndex = 17
        Me.grdDispleji.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.GridView1.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView1.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView1.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.GridView1.Appearance.Row.Options.UseFont = True
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colID, Me.colNaziv, Me.colModel, Me.colPoreskaStopa})
        Me.GridView1.GridControl = Me.grdDispleji
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AlignGroupSummaryInGroupRow = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.AllowFixedGroups = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.AllowGroupExpandAnimation = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsCustomization.AllowGroup = False
        Me.GridView1.OptionsCustomization.AllowQuickHideColumns = False
        Me.GridView1.OptionsMenu.EnableColumnMenu = False
        Me.GridView1.OptionsMenu.EnableFooterMenu = False
        Me.GridView1.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView1.OptionsMenu.ShowAutoFilterRowItem = False
        Me.GridView1.OptionsMenu.ShowDateTimeGroupIntervalItems = False
        Me.GridView1.OptionsMenu.ShowGroupSortSummaryItems = False
        Me.GridView1.OptionsMenu.ShowSplitItem = False
        Me.GridView1.OptionsNavigation.AutoFocusNewRow = True
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowDetailButtons = False
        Me.GridView1.OptionsView.ShowGroupExpandCollapseButtons = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowIndicator = False
        '
        'colID
        '
        Me.colID.AppearanceCell.Options.UseTextOptions = True
        Me.colID.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colID.Caption = "ID"
        Me.colID.FieldName = "Sifra"
        Me.colID.Name = "colID"
        Me.colID.Tag = "45"
        Me.colID.Visible = True
        Me.colID.VisibleIndex = 0
        Me.colID.Width = 70
        '
        'colNaziv
        '
        Me.colNaziv.Caption = "Naziv"
        Me.colNaziv.FieldName = "Naziv"
        Me.colNaziv.Name = "colNaziv"
        Me.colNaziv.Tag = "46"
        Me.colNaziv.Visible = True
        Me.colNaziv.VisibleIndex = 1
        Me.colNaziv.Width = 172
        '
        'colModel
        '
        Me.colModel.AppearanceCell.Options.UseTextOptions = True
        Me.colModel.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colModel.Caption = "Model"
        Me.colModel.ColumnEdit = Me.leModelGrid
        Me.colModel.FieldName = "Model"
        Me.colModel.Name = "colModel"
        Me.colModel.Tag = ""
        Me.colModel.UnboundType = DevExpress.Data.UnboundColumnType.[Object]
        Me.colModel.Visible = True
        Me.colModel.VisibleIndex = 2
        Me.colModel.Width = 132
        '
        'leModelGrid
        '
        Me.leModelGrid.AutoHeight = False
        Me.leModelGrid.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.leModelGrid.Name = "leModelGrid"
        '
        'colPoreskaStopa
        '
        Me.colPoreskaStopa.AppearanceCell.Options.UseTextOptions = True
        Me.colPoreskaStopa.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colPoreskaStopa.Caption = "Poreska stopa"
        Me.colPoreskaStopa.FieldName = "PoreskaStopa"
        Me.colPoreskaStopa.Name = "colPoreskaStopa"
        Me.colPoreskaStopa.Width = 113
        '
        'leModel
        '
        Me.leModel.EnterMoveNextControl = True
        Me.leModel.Location = New System.Drawing.Point(169, 100)
        Me.leModel.Name = "leModel"
        Me.leModel.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.leModel.Properties.Appearance.Options.UseFont = True
        Me.leModel.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.leModel.Properties.AppearanceDropDown.Options.UseFont = True
        Me.leModel.Properties.AppearanceDropDownHeader.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.leModel.Properties.AppearanceDropDownHeader.Options.UseFont = True
        Me.leModel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.leModel.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("IDModela", "IDModela", 20, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Opis", "Opis")})
        Me.leModel.Properties.NullText = ""
        Me.leModel.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.leModel.Properties.ShowFooter = False
        Me.leModel.Properties.ShowHeader = False
        Me.leModel.Size = New System.Drawing.Size(234, 28)
        Me.leModel.StyleController = Me.LayoutPodaci
        Me.leModel.TabIndex = 4
        '
        'lePort
        '
        Me.lePort.EnterMoveNextControl = True
        Me.lePort.Location = New System.Drawing.Point(169, 132)
        Me.lePort.Name = "lePort"
        Me.lePort.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.lePort.Properties.Appearance.Options.UseFont = True
        Me.lePort.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.lePort.Properties.AppearanceDropDown.Options.UseFont = True
        Me.lePort.Properties.AppearanceDropDownHeader.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lePort.Properties.AppearanceDropDownHeader.Options.UseFont = True
        Me.lePort.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lePort.Properties.NullText = ""
        Me.lePort.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.lePort.Properties.ShowFooter = False
        Me.lePort.Properties.ShowHeader = False
        Me.lePort.Size = New System.Drawing.Size(234, 28)
        Me.lePort.StyleController = Me.LayoutPodaci
        Me.lePort.TabIndex = 5
        '
        'leParnost
        '
        Me.leParnost.EnterMoveNextControl = True
        Me.leParnost.Location = New System.Drawing.Point(169, 196)
        Me.leParnost.Name = "leParnost"
        Me.leParnost.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.leParnost.Properties.Appearance.Options.UseFont = True
        Me.leParnost.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.leParnost.Properties.AppearanceDropDown.Options.UseFont = True
        Me.leParnost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.leParnost.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ID", "ID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Parnost", "Parnost")})
        Me.leParnost.Properties.DropDownRows = 5
        Me.leParnost.Properties.NullText = ""
        Me.leParnost.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.leParnost.Properties.ShowFooter = False
        Me.leParnost.Properties.ShowHeader = False
        Me.leParnost.Size = New System.Drawing.Size(234, 28)
        Me.leParnost.StyleController = Me.LayoutPodaci
        Me.leParnost.TabIndex = 7
        '
        'txtBrojStopBitova
        '
        Me.txtBrojStopBitova.EnterMoveNextControl = True
        Me.txtBrojStopBitova.Location = New System.Drawing.Point(169, 260)
        Me.txtBrojStopBitova.Name = "txtBrojStopBitova"
        Me.txtBrojStopBitova.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.txtBrojStopBitova.Properties.Appearance.Options.UseFont = True
        Me.txtBrojStopBitova.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.txtBrojStopBitova.Properties.AppearanceDropDown.Options.UseFont = True
        Me.txtBrojStopBitova.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtBrojStopBitova.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ID", "ID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("BrojBitova", "BrojBitova")})
        Me.txtBrojStopBitova.Properties.DropDownRows = 3
        Me.txtBrojStopBitova.Properties.NullText = ""
        Me.txtBrojStopBitova.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.txtBrojStopBitova.Properties.ShowFooter = False
        Me.txtBrojStopBitova.Properties.ShowHeader = False
        Me.txtBrojStopBitova.Size = New System.Drawing.Size(234, 28)
        Me.txtBrojStopBitova.StyleController = Me.LayoutPodaci
        Me.txtBrojStopBitova.TabIndex = 9
        '
        'leBrzina
        '
        Me.leBrzina.EnterMoveNextControl = True
        Me.leBrzina.Location = New System.Drawing.Point(169, 164)
        Me.leBrzina.Name = "leBrzina"
        Me.leBrzina.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.leBrzina.Properties.Appearance.Options.UseFont = True
        Me.leBrzina.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.leBrzina.Properties.AppearanceDropDown.Options.UseFont = True
        Me.leBrzina.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.leBrzina.Properties.NullText = ""
        Me.leBrzina.Properties.PopupSizeable = False
        Me.leBrzina.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.leBrzina.Size = New System.Drawing.Size(234, 28)
        Me.leBrzina.StyleController = Me.LayoutPodaci
        Me.leBrzina.TabIndex = 6
        '
        'txtBrojBitova
        '
        Me.txtBrojBitova.EnterMoveNextControl = True
        Me.txtBrojBitova.Location = New System.Drawing.Point(169, 228)
        Me.txtBrojBitova.Name = "txtBrojBitova"
        Me.txtBrojBitova.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.txtBrojBitova.Properties.Appearance.Options.UseFont = True
        Me.txtBrojBitova.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.txtBrojBitova.Properties.AppearanceDropDown.Options.UseFont = True
        Me.txtBrojBitova.Properties.AppearanceDropDownHeader.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.txtBrojBitova.Properties.AppearanceDropDownHeader.Options.UseFont = True
        Me.txtBrojBitova.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtBrojBitova.Properties.DropDownRows = 2
        Me.txtBrojBitova.Properties.NullText = ""
        Me.txtBrojBitova.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.txtBrojBitova.Size = New System.Drawing.Size(234, 28)
        Me.txtBrojBitova.StyleController = Me.LayoutPodaci
        Me.txtBrojBitova.TabIndex = 8
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "Root"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.lblID, Me.lblNaziv, Me.LayoutControlItem1, Me.EmptySpaceItem1, Me.EmptySpaceItem6, Me.lblModel, Me.lblPort, Me.lblBrojStopBitova, Me.lblBrojBitova, Me.lblParnost, Me.lblBrzina, Me.EmptySpaceItem5, Me.EmptySpaceItem7})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(876, 483)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(41, 463)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(814, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(42, 463)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(41, 0)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(773, 24)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'lblID
        '
        Me.lblID.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.lblID.AppearanceItemCaption.Options.UseFont = True
        Me.lblID.Control = Me.txtID
        Me.lblID.Location = New System.Drawing.Point(41, 24)
        Me.lblID.MaxSize = New System.Drawing.Size(0, 32)
        Me.lblID.MinSize = New System.Drawing.Size(170, 32)
        Me.lblID.Name = "lblID"
        Me.lblID.Size = New System.Drawing.Size(177, 32)
        Me.lblID.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lblID.Tag = "45"
        Me.lblID.Text = "ID"
        Me.lblID.TextSize = New System.Drawing.Size(113, 19)
        '
        'lblNaziv
        '
        Me.lblNaziv.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.lblNaziv.AppearanceItemCaption.Options.UseFont = True
        Me.lblNaziv.Control = Me.txtNaziv
        Me.lblNaziv.Location = New System.Drawing.Point(41, 56)
        Me.lblNaziv.MaxSize = New System.Drawing.Size(0, 32)
        Me.lblNaziv.MinSize = New System.Drawing.Size(170, 32)
        Me.lblNaziv.Name = "lblNaziv"
        Me.lblNaziv.Size = New System.Drawing.Size(354, 32)
        Me.lblNaziv.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lblNaziv.Tag = "1"
        Me.lblNaziv.Text = "Naziv"
        Me.lblNaziv.TextSize = New System.Drawing.Size(113, 19)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.grdDispleji
        Me.LayoutControlItem1.Location = New System.Drawing.Point(416, 24)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(104, 24)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(398, 393)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(41, 417)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(773, 46)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(395, 24)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(21, 0)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(21, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(21, 393)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'lblModel
        '
        Me.lblModel.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.lblModel.AppearanceItemCaption.Options.UseFont = True
        Me.lblModel.Control = Me.leModel
        Me.lblModel.Location = New System.Drawing.Point(41, 88)
        Me.lblModel.MaxSize = New System.Drawing.Size(0, 32)
        Me.lblModel.MinSize = New System.Drawing.Size(170, 32)
        Me.lblModel.Name = "lblModel"
        Me.lblModel.Size = New System.Drawing.Size(354, 32)
        Me.lblModel.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lblModel.Tag = "76"
        Me.lblModel.Text = "Model"
        Me.lblModel.TextSize = New System.Drawing.Size(113, 19)
        '
        'lblPort
        '
        Me.lblPort.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.lblPort.AppearanceItemCaption.Options.UseFont = True
        Me.lblPort.Control = Me.lePort
        Me.lblPort.Location = New System.Drawing.Point(41, 120)
        Me.lblPort.MaxSize = New System.Drawing.Size(0, 32)
        Me.lblPort.MinSize = New System.Drawing.Size(170, 32)
        Me.lblPort.Name = "lblPort"
        Me.lblPort.Size = New System.Drawing.Size(354, 32)
        Me.lblPort.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lblPort.Tag = "13"
        Me.lblPort.Text = "Port"
        Me.lblPort.TextSize = New System.Drawing.Size(113, 19)
        '
        'lblBrojStopBitova
        '
        Me.lblBrojStopBitova.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.lblBrojStopBitova.AppearanceItemCaption.Options.UseFont = True
        Me.lblBrojStopBitova.Control = Me.txtBrojStopBitova
        Me.lblBrojStopBitova.Location = New System.Drawing.Point(41, 248)
        Me.lblBrojStopBitova.MaxSize = New System.Drawing.Size(0, 32)
        Me.lblBrojStopBitova.MinSize = New System.Drawing.Size(170, 32)
        Me.lblBrojStopBitova.Name = "lblBrojStopBitova"
        Me.lblBrojStopBitova.Size = New System.Drawing.Size(354, 32)
        Me.lblBrojStopBitova.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lblBrojStopBitova.Tag = "80"
        Me.lblBrojStopBitova.Text = "Broj stop-bitova"
        Me.lblBrojStopBitova.TextSize = New System.Drawing.Size(113, 19)
        '
        'lblBrojBitova
        '
        Me.lblBrojBitova.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.lblBrojBitova.AppearanceItemCaption.Options.UseFont = True
        Me.lblBrojBitova.Control = Me.txtBrojBitova
        Me.lblBrojBitova.Location = New System.Drawing.Point(41, 216)
        Me.lblBrojBitova.MaxSize = New System.Drawing.Size(0, 32)
        Me.lblBrojBitova.MinSize = New System.Drawing.Size(50, 32)
        Me.lblBrojBitova.Name = "lblBrojBitova"
        Me.lblBrojBitova.Size = New System.Drawing.Size(354, 32)
        Me.lblBrojBitova.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lblBrojBitova.Tag = "79"
        Me.lblBrojBitova.Text = "Broj bitova"
        Me.lblBrojBitova.TextSize = New System.Drawing.Size(113, 19)
        '
        'lblParnost
        '
        Me.lblParnost.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.lblParnost.AppearanceItemCaption.Options.UseFont = True
        Me.lblParnost.Control = Me.leParnost
        Me.lblParnost.Location = New System.Drawing.Point(41, 184)
        Me.lblParnost.MaxSize = New System.Drawing.Size(0, 32)
        Me.lblParnost.MinSize = New System.Drawing.Size(170, 32)
        Me.lblParnost.Name = "lblParnost"
        Me.lblParnost.Size = New System.Drawing.Size(354, 32)
        Me.lblParnost.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lblParnost.Tag = "78"
        Me.lblParnost.Text = "Parnost"
        Me.lblParnost.TextSize = New System.Drawing.Size(113, 19)
        '
        'lblBrzina
        '
        Me.lblBrzina.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.lblBrzina.AppearanceItemCaption.Options.UseFont = True
        Me.lblBrzina.Control = Me.leBrzina
        Me.lblBrzina.Location = New System.Drawing.Point(41, 152)
        Me.lblBrzina.MaxSize = New System.Drawing.Size(0, 32)
        Me.lblBrzina.MinSize = New System.Drawing.Size(50, 32)
        Me.lblBrzina.Name = "lblBrzina"
        Me.lblBrzina.Size = New System.Drawing.Size(354, 32)
        Me.lblBrzina.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lblBrzina.Tag = "77"
        Me.lblBrzina.Text = "Brzina"
        Me.lblBrzina.TextSize = New System.Drawing.Size(113, 19)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(41, 280)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(354, 137)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(218, 24)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(177, 32)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'frmPodesavanjeDispleja
        '
        Me.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.BackwardDiagonal
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(876, 534)
        Me.Controls.Add(Me.LayoutPodaci)
        Me.Location = New System.Drawing.Point(0, 0)
        Me.LookAndFeel.TouchUIMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "frmPodesavanjeDispleja"
        Me.Tag = "132"
        Me.Text = "Podešavanja"
        Me.Controls.SetChildIndex(Me.btnNovi, 0)
        Me.Controls.SetChildIndex(Me.btnSnimi, 0)
        Me.Controls.SetChildIndex(Me.btnStampa, 0)
        Me.Controls.SetChildIndex(Me.btnZatvori, 0)
        Me.Controls.SetChildIndex(Me.LayoutPodaci, 0)
        CType(Me.LayoutPodaci, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutPodaci.ResumeLayout(False)
        CType(Me.txtNaziv.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdDispleji, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.leModelGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.leModel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lePort.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.leParnost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBrojStopBitova.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.leBrzina.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBrojBitova.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblNaziv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblModel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPort, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblBrojStopBitova, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblBrojBitova, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblParnost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblBrzina, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutPodaci As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents grdDispleji As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNaziv As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colModel As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtNaziv As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblID As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblNaziv As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents leModel As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblModel As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colPoreskaStopa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lePort As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblPort As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblBrojStopBitova As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblBrojBitova As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblParnost As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblBrzina As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents leModelGrid As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents leParnost As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents txtBrojStopBitova As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents leBrzina As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents txtBrojBitova As DevExpress.XtraEditors.LookUpEdit
End Class
