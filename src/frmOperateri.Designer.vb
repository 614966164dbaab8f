<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOperateri
    Inherits Braroza.frmOsnovna

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOperateri))
        Me.LayoutPodaci = New DevExpress.XtraLayout.LayoutControl()
        Me.txtImeIPrezime = New DevExpress.XtraEditors.TextEdit()
        Me.txtID = New DevExpress.XtraEditors.TextEdit()
        Me.grdPodaci = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colImeIPrezime = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNivoPristupa = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.leNivoPristupaGrid = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colPoreskaStopa = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBrojLK = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colKozinka = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAktivan = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.leNivoPrisupa = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtLozinka = New DevExpress.XtraEditors.TextEdit()
        Me.txtBrojLK = New DevExpress.XtraEditors.TextEdit()
        Me.chkAktivan = New DevExpress.XtraEditors.CheckEdit()
        Me.btnXLSX = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lblID = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblImeIPrezime = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lblNivoPristupa = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblBrojLK = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblLozinka = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblAktivan = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutPodaci, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutPodaci.SuspendLayout()
        CType(Me.txtImeIPrezime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdPodaci, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.leNivoPristupaGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.leNivoPrisupa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLozinka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBrojLK.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAktivan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblImeIPrezime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblNivoPristupa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblBrojLK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblLozinka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAktivan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.LayoutPodaci.Controls.Add(Me.txtImeIPrezime)
        Me.LayoutPodaci.Controls.Add(Me.txtID)
        Me.LayoutPodaci.Controls.Add(Me.grdPodaci)
        Me.LayoutPodaci.Controls.Add(Me.leNivoPrisupa)
        Me.LayoutPodaci.Controls.Add(Me.txtLozinka)
        Me.LayoutPodaci.Controls.Add(Me.txtBrojLK)
        Me.LayoutPodaci.Controls.Add(Me.chkAktivan)
        Me.LayoutPodaci.Controls.Add(Me.btnXLSX)
        Me.LayoutPodaci.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutPodaci.Location = New System.Drawing.Point(0, 0)
        Me.LayoutPodaci.Name = "LayoutPodaci"
        Me.LayoutPodaci.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(647, 203, 450, 400)
        Me.LayoutPodaci.OptionsFocus.MoveFocusDirection = DevExpress.XtraLayout.MoveFocusDirection.DownThenAcross
        Me.LayoutPodaci.Root = Me.LayoutControlGroup1
        Me.LayoutPodaci.Size = New System.Drawing.Size(876, 483)
        Me.LayoutPodaci.TabIndex = 4
        Me.LayoutPodaci.Text = "LayoutControl1"
        '
        'txtImeIPrezime
        '
        Me.txtImeIPrezime.EnterMoveNextControl = True
        Me.txtImeIPrezime.Location = New System.Drawing.Point(171, 76)
        Me.txtImeIPrezime.Name = "txtImeIPrezime"
        Me.txtImeIPrezime.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.txtImeIPrezime.Properties.Appearance.Options.UseFont = True
        Me.txtImeIPrezime.Properties.MaxLength = 40
        Me.txtImeIPrezime.Size = New System.Drawing.Size(200, 28)
        Me.txtImeIPrezime.StyleController = Me.LayoutPodaci
        Me.txtImeIPrezime.TabIndex = 1
        '
        'txtID
        '
        Me.txtID.EnterMoveNextControl = True
        Me.txtID.Location = New System.Drawing.Point(171, 44)
        Me.txtID.Name = "txtID"
        Me.txtID.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.txtID.Properties.Appearance.Options.UseFont = True
        Me.txtID.Properties.ReadOnly = True
        Me.txtID.Size = New System.Drawing.Size(50, 28)
        Me.txtID.StyleController = Me.LayoutPodaci
        Me.txtID.TabIndex = 6
        Me.txtID.TabStop = False
        '
        'grdPodaci
        '
        Me.grdPodaci.Location = New System.Drawing.Point(396, 44)
        Me.grdPodaci.MainView = Me.GridView1
        Me.grdPodaci.Name = "grdPodaci"
        Me.grdPodaci.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1, Me.leNivoPristupaGrid})
        Me.grdPodaci.Size = New System.Drawing.Size(411, 371)
        Me.grdPodaci.TabIndex = 3
        Me.grdPodaci.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.GridView1.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView1.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView1.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.GridView1.Appearance.Row.Options.UseFont = True
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colID, Me.colImeIPrezime, Me.colNivoPristupa, Me.colPoreskaStopa, Me.colBrojLK, Me.colKozinka, Me.colAktivan})
        Me.GridView1.GridControl = Me.grdPodaci
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AlignGroupSummaryInGroupRow = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.AllowFixedGroups = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.AllowGroupExpandAnimation = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsCustomization.AllowFilter = False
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
        Me.colID.FieldName = "ID"
        Me.colID.Name = "colID"
        Me.colID.Tag = "45"
        Me.colID.Visible = True
        Me.colID.VisibleIndex = 0
        Me.colID.Width = 60
        '
        'colImeIPrezime
        '
        Me.colImeIPrezime.Caption = "Ime i prezime"
        Me.colImeIPrezime.FieldName = "ImeIPrezime"
        Me.colImeIPrezime.Name = "colImeIPrezime"
        Me.colImeIPrezime.Tag = "71"
        Me.colImeIPrezime.Visible = True
        Me.colImeIPrezime.VisibleIndex = 1
        Me.colImeIPrezime.Width = 148
        '
        'colNivoPristupa
        '
        Me.colNivoPristupa.AppearanceCell.Options.UseTextOptions = True
        Me.colNivoPristupa.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colNivoPristupa.Caption = "Nivo pristupa"
        Me.colNivoPristupa.ColumnEdit = Me.leNivoPristupaGrid
        Me.colNivoPristupa.FieldName = "NivoPristupa"
        Me.colNivoPristupa.Name = "colNivoPristupa"
        Me.colNivoPristupa.Tag = "72"
        Me.colNivoPristupa.UnboundType = DevExpress.Data.UnboundColumnType.[Object]
        Me.colNivoPristupa.Visible = True
        Me.colNivoPristupa.VisibleIndex = 2
        Me.colNivoPristupa.Width = 99
        '
        'leNivoPristupaGrid
        '
        Me.leNivoPristupaGrid.AutoHeight = False
        Me.leNivoPristupaGrid.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.leNivoPristupaGrid.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ID", "ID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.[None], DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Opis", "Opis")})
        Me.leNivoPristupaGrid.Name = "leNivoPristupaGrid"
        Me.leNivoPristupaGrid.ShowFooter = False
        Me.leNivoPristupaGrid.ShowHeader = False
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
        'colBrojLK
        '
        Me.colBrojLK.Caption = "Broj LK"
        Me.colBrojLK.FieldName = "BrojLK"
        Me.colBrojLK.Name = "colBrojLK"
        Me.colBrojLK.Tag = "73"
        Me.colBrojLK.Visible = True
        Me.colBrojLK.VisibleIndex = 3
        Me.colBrojLK.Width = 92
        '
        'colKozinka
        '
        Me.colKozinka.Caption = "Lozinka"
        Me.colKozinka.FieldName = "Lozinka"
        Me.colKozinka.Name = "colKozinka"
        '
        'colAktivan
        '
        Me.colAktivan.Caption = "Aktivan"
        Me.colAktivan.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.colAktivan.FieldName = "Aktivan"
        Me.colAktivan.Name = "colAktivan"
        Me.colAktivan.Tag = "74"
        Me.colAktivan.Visible = True
        Me.colAktivan.VisibleIndex = 4
        Me.colAktivan.Width = 56
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'leNivoPrisupa
        '
        Me.leNivoPrisupa.EnterMoveNextControl = True
        Me.leNivoPrisupa.Location = New System.Drawing.Point(171, 108)
        Me.leNivoPrisupa.Name = "leNivoPrisupa"
        Me.leNivoPrisupa.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.leNivoPrisupa.Properties.Appearance.Options.UseFont = True
        Me.leNivoPrisupa.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.leNivoPrisupa.Properties.AppearanceDropDown.Options.UseFont = True
        Me.leNivoPrisupa.Properties.AppearanceDropDownHeader.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.leNivoPrisupa.Properties.AppearanceDropDownHeader.Options.UseFont = True
        Me.leNivoPrisupa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.leNivoPrisupa.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ID", "ID", 20, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.[None], DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Opis", "Opis")})
        Me.leNivoPrisupa.Properties.DropDownRows = 3
        Me.leNivoPrisupa.Properties.NullText = ""
        Me.leNivoPrisupa.Properties.ShowFooter = False
        Me.leNivoPrisupa.Properties.ShowHeader = False
        Me.leNivoPrisupa.Size = New System.Drawing.Size(200, 28)
        Me.leNivoPrisupa.StyleController = Me.LayoutPodaci
        Me.leNivoPrisupa.TabIndex = 7
        '
        'txtLozinka
        '
        Me.txtLozinka.EnterMoveNextControl = True
        Me.txtLozinka.Location = New System.Drawing.Point(171, 172)
        Me.txtLozinka.Name = "txtLozinka"
        Me.txtLozinka.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.txtLozinka.Properties.Appearance.Options.UseFont = True
        Me.txtLozinka.Properties.MaxLength = 20
        Me.txtLozinka.Size = New System.Drawing.Size(200, 28)
        Me.txtLozinka.StyleController = Me.LayoutPodaci
        Me.txtLozinka.TabIndex = 8
        '
        'txtBrojLK
        '
        Me.txtBrojLK.EnterMoveNextControl = True
        Me.txtBrojLK.Location = New System.Drawing.Point(171, 140)
        Me.txtBrojLK.Name = "txtBrojLK"
        Me.txtBrojLK.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.txtBrojLK.Properties.Appearance.Options.UseFont = True
        Me.txtBrojLK.Properties.MaxLength = 20
        Me.txtBrojLK.Size = New System.Drawing.Size(200, 28)
        Me.txtBrojLK.StyleController = Me.LayoutPodaci
        Me.txtBrojLK.TabIndex = 9
        '
        'chkAktivan
        '
        Me.chkAktivan.EnterMoveNextControl = True
        Me.chkAktivan.Location = New System.Drawing.Point(171, 204)
        Me.chkAktivan.MinimumSize = New System.Drawing.Size(0, 32)
        Me.chkAktivan.Name = "chkAktivan"
        Me.chkAktivan.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.chkAktivan.Properties.Appearance.Options.UseFont = True
        Me.chkAktivan.Properties.Caption = ""
        Me.chkAktivan.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.chkAktivan.Properties.GlyphVerticalAlignment = DevExpress.Utils.VertAlignment.Center
        Me.chkAktivan.Size = New System.Drawing.Size(200, 32)
        Me.chkAktivan.StyleController = Me.LayoutPodaci
        Me.chkAktivan.TabIndex = 10
        '
        'btnXLSX
        '
        Me.btnXLSX.ImageOptions.Image = CType(resources.GetObject("btnXLSX.ImageOptions.Image"), System.Drawing.Image)
        Me.btnXLSX.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.RightCenter
        Me.btnXLSX.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnXLSX.Location = New System.Drawing.Point(251, 44)
        Me.btnXLSX.Name = "btnXLSX"
        Me.btnXLSX.Size = New System.Drawing.Size(120, 22)
        Me.btnXLSX.StyleController = Me.LayoutPodaci
        Me.btnXLSX.TabIndex = 23
        Me.btnXLSX.Tag = "209"
        Me.btnXLSX.Text = "Izvoz podataka"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "Root"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.lblID, Me.lblImeIPrezime, Me.LayoutControlItem1, Me.EmptySpaceItem1, Me.EmptySpaceItem6, Me.EmptySpaceItem7, Me.lblNivoPristupa, Me.lblBrojLK, Me.lblLozinka, Me.lblAktivan, Me.EmptySpaceItem5, Me.LayoutControlItem3})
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
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(58, 463)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(799, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(57, 463)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(58, 0)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(741, 32)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'lblID
        '
        Me.lblID.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.lblID.AppearanceItemCaption.Options.UseFont = True
        Me.lblID.Control = Me.txtID
        Me.lblID.Location = New System.Drawing.Point(58, 32)
        Me.lblID.Name = "lblID"
        Me.lblID.Size = New System.Drawing.Size(155, 32)
        Me.lblID.Tag = "45"
        Me.lblID.Text = "ID"
        Me.lblID.TextSize = New System.Drawing.Size(98, 19)
        '
        'lblImeIPrezime
        '
        Me.lblImeIPrezime.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.lblImeIPrezime.AppearanceItemCaption.Options.UseFont = True
        Me.lblImeIPrezime.Control = Me.txtImeIPrezime
        Me.lblImeIPrezime.Location = New System.Drawing.Point(58, 64)
        Me.lblImeIPrezime.Name = "lblImeIPrezime"
        Me.lblImeIPrezime.Size = New System.Drawing.Size(305, 32)
        Me.lblImeIPrezime.Tag = "71"
        Me.lblImeIPrezime.Text = "Ime i prezime"
        Me.lblImeIPrezime.TextSize = New System.Drawing.Size(98, 19)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.grdPodaci
        Me.LayoutControlItem1.Location = New System.Drawing.Point(384, 32)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(104, 24)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(415, 375)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(58, 407)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(741, 56)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(363, 32)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(21, 0)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(21, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(21, 375)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(213, 32)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(26, 32)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'lblNivoPristupa
        '
        Me.lblNivoPristupa.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.lblNivoPristupa.AppearanceItemCaption.Options.UseFont = True
        Me.lblNivoPristupa.Control = Me.leNivoPrisupa
        Me.lblNivoPristupa.Location = New System.Drawing.Point(58, 96)
        Me.lblNivoPristupa.Name = "lblNivoPristupa"
        Me.lblNivoPristupa.Size = New System.Drawing.Size(305, 32)
        Me.lblNivoPristupa.Tag = "72"
        Me.lblNivoPristupa.Text = "Nivo pristupa"
        Me.lblNivoPristupa.TextSize = New System.Drawing.Size(98, 19)
        '
        'lblBrojLK
        '
        Me.lblBrojLK.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.lblBrojLK.AppearanceItemCaption.Options.UseFont = True
        Me.lblBrojLK.Control = Me.txtBrojLK
        Me.lblBrojLK.Location = New System.Drawing.Point(58, 128)
        Me.lblBrojLK.Name = "lblBrojLK"
        Me.lblBrojLK.Size = New System.Drawing.Size(305, 32)
        Me.lblBrojLK.Tag = "73"
        Me.lblBrojLK.Text = "Broj LK"
        Me.lblBrojLK.TextSize = New System.Drawing.Size(98, 19)
        '
        'lblLozinka
        '
        Me.lblLozinka.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.lblLozinka.AppearanceItemCaption.Options.UseFont = True
        Me.lblLozinka.Control = Me.txtLozinka
        Me.lblLozinka.Location = New System.Drawing.Point(58, 160)
        Me.lblLozinka.Name = "lblLozinka"
        Me.lblLozinka.Size = New System.Drawing.Size(305, 32)
        Me.lblLozinka.Tag = "22"
        Me.lblLozinka.Text = "Lozinka"
        Me.lblLozinka.TextSize = New System.Drawing.Size(98, 19)
        '
        'lblAktivan
        '
        Me.lblAktivan.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.lblAktivan.AppearanceItemCaption.Options.UseFont = True
        Me.lblAktivan.Control = Me.chkAktivan
        Me.lblAktivan.ControlAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.lblAktivan.Location = New System.Drawing.Point(58, 192)
        Me.lblAktivan.MaxSize = New System.Drawing.Size(0, 32)
        Me.lblAktivan.MinSize = New System.Drawing.Size(124, 32)
        Me.lblAktivan.Name = "lblAktivan"
        Me.lblAktivan.Size = New System.Drawing.Size(305, 32)
        Me.lblAktivan.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lblAktivan.Tag = "74"
        Me.lblAktivan.Text = "Aktivan"
        Me.lblAktivan.TextSize = New System.Drawing.Size(98, 19)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(58, 224)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(305, 183)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.btnXLSX
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(239, 32)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(124, 26)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(106, 26)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(124, 32)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'frmOperateri
        '
        Me.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.BackwardDiagonal
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(876, 534)
        Me.Controls.Add(Me.LayoutPodaci)
        Me.Location = New System.Drawing.Point(0, 0)
        Me.LookAndFeel.TouchUIMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "frmOperateri"
        Me.Tag = "131"
        Me.Text = "Operateri"
        Me.Controls.SetChildIndex(Me.btnNovi, 0)
        Me.Controls.SetChildIndex(Me.btnSnimi, 0)
        Me.Controls.SetChildIndex(Me.btnStampa, 0)
        Me.Controls.SetChildIndex(Me.btnZatvori, 0)
        Me.Controls.SetChildIndex(Me.LayoutPodaci, 0)
        CType(Me.LayoutPodaci, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutPodaci.ResumeLayout(False)
        CType(Me.txtImeIPrezime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdPodaci, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.leNivoPristupaGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.leNivoPrisupa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLozinka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBrojLK.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAktivan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblImeIPrezime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblNivoPristupa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblBrojLK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblLozinka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblAktivan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutPodaci As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents grdPodaci As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colImeIPrezime As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNivoPristupa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtImeIPrezime As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblID As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblImeIPrezime As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents leNivoPrisupa As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblNivoPristupa As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colPoreskaStopa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtLozinka As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtBrojLK As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkAktivan As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblBrojLK As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblLozinka As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblAktivan As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents leNivoPristupaGrid As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colBrojLK As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colKozinka As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAktivan As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents btnXLSX As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
End Class
