<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrevoznici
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPrevoznici))
        Me.LayoutPodaci = New DevExpress.XtraLayout.LayoutControl()
        Me.chkAktivan = New DevExpress.XtraEditors.CheckEdit()
        Me.txtGrad = New DevExpress.XtraEditors.TextEdit()
        Me.txtNaziv = New DevExpress.XtraEditors.TextEdit()
        Me.txtID = New DevExpress.XtraEditors.TextEdit()
        Me.grdPodaci = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNaziv = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGrad = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAdresa = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTelefon = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAktivan = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.txtAdresa = New DevExpress.XtraEditors.TextEdit()
        Me.txtTelefon = New DevExpress.XtraEditors.TextEdit()
        Me.btnXLSX = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lblID = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblNaziv = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblGrad = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lblAdresa = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblTelefon = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.btnObrisi = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.LayoutPodaci, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutPodaci.SuspendLayout()
        CType(Me.chkAktivan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGrad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNaziv.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdPodaci, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdresa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTelefon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblNaziv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblGrad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAdresa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTelefon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.LayoutPodaci.Controls.Add(Me.chkAktivan)
        Me.LayoutPodaci.Controls.Add(Me.txtGrad)
        Me.LayoutPodaci.Controls.Add(Me.txtNaziv)
        Me.LayoutPodaci.Controls.Add(Me.txtID)
        Me.LayoutPodaci.Controls.Add(Me.grdPodaci)
        Me.LayoutPodaci.Controls.Add(Me.txtAdresa)
        Me.LayoutPodaci.Controls.Add(Me.txtTelefon)
        Me.LayoutPodaci.Controls.Add(Me.btnXLSX)
        Me.LayoutPodaci.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutPodaci.Location = New System.Drawing.Point(0, 0)
        Me.LayoutPodaci.Name = "LayoutPodaci"
        Me.LayoutPodaci.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(992, 386, 450, 400)
        Me.LayoutPodaci.OptionsFocus.MoveFocusDirection = DevExpress.XtraLayout.MoveFocusDirection.DownThenAcross
        Me.LayoutPodaci.Root = Me.LayoutControlGroup1
        Me.LayoutPodaci.Size = New System.Drawing.Size(876, 483)
        Me.LayoutPodaci.TabIndex = 4
        Me.LayoutPodaci.Text = "LayoutControl1"
        '
        'chkAktivan
        '
        Me.chkAktivan.EditValue = True
        Me.chkAktivan.EnterMoveNextControl = True
        Me.chkAktivan.Location = New System.Drawing.Point(78, 204)
        Me.chkAktivan.Name = "chkAktivan"
        Me.chkAktivan.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.chkAktivan.Properties.Appearance.Options.UseFont = True
        Me.chkAktivan.Properties.Caption = "Aktivan"
        Me.chkAktivan.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.chkAktivan.Size = New System.Drawing.Size(282, 25)
        Me.chkAktivan.StyleController = Me.LayoutPodaci
        Me.chkAktivan.TabIndex = 10
        Me.chkAktivan.Tag = "74"
        '
        'txtGrad
        '
        Me.txtGrad.EnterMoveNextControl = True
        Me.txtGrad.Location = New System.Drawing.Point(134, 108)
        Me.txtGrad.Name = "txtGrad"
        Me.txtGrad.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.txtGrad.Properties.Appearance.Options.UseFont = True
        Me.txtGrad.Properties.MaxLength = 50
        Me.txtGrad.Size = New System.Drawing.Size(226, 28)
        Me.txtGrad.StyleController = Me.LayoutPodaci
        Me.txtGrad.TabIndex = 2
        '
        'txtNaziv
        '
        Me.txtNaziv.EnterMoveNextControl = True
        Me.txtNaziv.Location = New System.Drawing.Point(134, 76)
        Me.txtNaziv.Name = "txtNaziv"
        Me.txtNaziv.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.txtNaziv.Properties.Appearance.Options.UseFont = True
        Me.txtNaziv.Properties.MaxLength = 100
        Me.txtNaziv.Size = New System.Drawing.Size(226, 28)
        Me.txtNaziv.StyleController = Me.LayoutPodaci
        Me.txtNaziv.TabIndex = 1
        '
        'txtID
        '
        Me.txtID.EnterMoveNextControl = True
        Me.txtID.Location = New System.Drawing.Point(134, 44)
        Me.txtID.Name = "txtID"
        Me.txtID.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.txtID.Properties.Appearance.Options.UseFont = True
        Me.txtID.Properties.ReadOnly = True
        Me.txtID.Size = New System.Drawing.Size(95, 28)
        Me.txtID.StyleController = Me.LayoutPodaci
        Me.txtID.TabIndex = 6
        Me.txtID.TabStop = False
        '
        'grdPodaci
        '
        Me.grdPodaci.Location = New System.Drawing.Point(385, 44)
        Me.grdPodaci.MainView = Me.GridView1
        Me.grdPodaci.Name = "grdPodaci"
        Me.grdPodaci.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1})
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
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colID, Me.colNaziv, Me.colGrad, Me.colAdresa, Me.colTelefon, Me.colAktivan})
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
        Me.colID.Width = 58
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
        'colGrad
        '
        Me.colGrad.AppearanceCell.Options.UseTextOptions = True
        Me.colGrad.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colGrad.Caption = "Grad"
        Me.colGrad.FieldName = "Grad"
        Me.colGrad.Name = "colGrad"
        Me.colGrad.Tag = "2"
        Me.colGrad.UnboundType = DevExpress.Data.UnboundColumnType.Object
        Me.colGrad.Visible = True
        Me.colGrad.VisibleIndex = 2
        Me.colGrad.Width = 67
        '
        'colAdresa
        '
        Me.colAdresa.Caption = "Adresa"
        Me.colAdresa.FieldName = "Adresa"
        Me.colAdresa.Name = "colAdresa"
        Me.colAdresa.Tag = "3"
        Me.colAdresa.Visible = True
        Me.colAdresa.VisibleIndex = 3
        Me.colAdresa.Width = 100
        '
        'colTelefon
        '
        Me.colTelefon.Caption = "Telefon"
        Me.colTelefon.FieldName = "Telefon"
        Me.colTelefon.Name = "colTelefon"
        Me.colTelefon.Tag = "10"
        Me.colTelefon.Visible = True
        Me.colTelefon.VisibleIndex = 4
        Me.colTelefon.Width = 116
        '
        'colAktivan
        '
        Me.colAktivan.Caption = "Aktivan"
        Me.colAktivan.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.colAktivan.FieldName = "Aktivan"
        Me.colAktivan.Name = "colAktivan"
        Me.colAktivan.Tag = "74"
        Me.colAktivan.Visible = True
        Me.colAktivan.VisibleIndex = 5
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'txtAdresa
        '
        Me.txtAdresa.EnterMoveNextControl = True
        Me.txtAdresa.Location = New System.Drawing.Point(134, 140)
        Me.txtAdresa.Name = "txtAdresa"
        Me.txtAdresa.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.txtAdresa.Properties.Appearance.Options.UseFont = True
        Me.txtAdresa.Properties.MaxLength = 100
        Me.txtAdresa.Size = New System.Drawing.Size(226, 28)
        Me.txtAdresa.StyleController = Me.LayoutPodaci
        Me.txtAdresa.TabIndex = 7
        '
        'txtTelefon
        '
        Me.txtTelefon.EnterMoveNextControl = True
        Me.txtTelefon.Location = New System.Drawing.Point(134, 172)
        Me.txtTelefon.Name = "txtTelefon"
        Me.txtTelefon.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.txtTelefon.Properties.Appearance.Options.UseFont = True
        Me.txtTelefon.Properties.MaxLength = 50
        Me.txtTelefon.Size = New System.Drawing.Size(226, 28)
        Me.txtTelefon.StyleController = Me.LayoutPodaci
        Me.txtTelefon.TabIndex = 9
        '
        'btnXLSX
        '
        Me.btnXLSX.ImageOptions.Image = CType(resources.GetObject("btnXLSX.ImageOptions.Image"), System.Drawing.Image)
        Me.btnXLSX.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.RightCenter
        Me.btnXLSX.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.btnXLSX.Location = New System.Drawing.Point(258, 44)
        Me.btnXLSX.Name = "btnXLSX"
        Me.btnXLSX.Size = New System.Drawing.Size(102, 22)
        Me.btnXLSX.StyleController = Me.LayoutPodaci
        Me.btnXLSX.TabIndex = 23
        Me.btnXLSX.TabStop = False
        Me.btnXLSX.Tag = "209"
        Me.btnXLSX.Text = "Izvoz podataka"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "Root"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.lblID, Me.lblNaziv, Me.lblGrad, Me.LayoutControlItem1, Me.EmptySpaceItem1, Me.EmptySpaceItem5, Me.EmptySpaceItem6, Me.EmptySpaceItem7, Me.lblAdresa, Me.lblTelefon, Me.LayoutControlItem2, Me.LayoutControlItem3})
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
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(66, 463)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(788, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(68, 463)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(66, 0)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(722, 32)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'lblID
        '
        Me.lblID.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.lblID.AppearanceItemCaption.Options.UseFont = True
        Me.lblID.Control = Me.txtID
        Me.lblID.Location = New System.Drawing.Point(66, 32)
        Me.lblID.Name = "lblID"
        Me.lblID.Size = New System.Drawing.Size(155, 32)
        Me.lblID.Tag = "45"
        Me.lblID.Text = "ID"
        Me.lblID.TextSize = New System.Drawing.Size(53, 19)
        '
        'lblNaziv
        '
        Me.lblNaziv.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.lblNaziv.AppearanceItemCaption.Options.UseFont = True
        Me.lblNaziv.Control = Me.txtNaziv
        Me.lblNaziv.Location = New System.Drawing.Point(66, 64)
        Me.lblNaziv.Name = "lblNaziv"
        Me.lblNaziv.Size = New System.Drawing.Size(286, 32)
        Me.lblNaziv.Tag = "1"
        Me.lblNaziv.Text = "Naziv"
        Me.lblNaziv.TextSize = New System.Drawing.Size(53, 19)
        '
        'lblGrad
        '
        Me.lblGrad.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.lblGrad.AppearanceItemCaption.Options.UseFont = True
        Me.lblGrad.Control = Me.txtGrad
        Me.lblGrad.Location = New System.Drawing.Point(66, 96)
        Me.lblGrad.Name = "lblGrad"
        Me.lblGrad.Size = New System.Drawing.Size(286, 32)
        Me.lblGrad.Tag = "2"
        Me.lblGrad.Text = "Grad"
        Me.lblGrad.TextSize = New System.Drawing.Size(53, 19)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.grdPodaci
        Me.LayoutControlItem1.Location = New System.Drawing.Point(373, 32)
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
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(66, 407)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(722, 56)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(66, 221)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(286, 186)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(352, 32)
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
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(221, 32)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(25, 32)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'lblAdresa
        '
        Me.lblAdresa.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.lblAdresa.AppearanceItemCaption.Options.UseFont = True
        Me.lblAdresa.Control = Me.txtAdresa
        Me.lblAdresa.Location = New System.Drawing.Point(66, 128)
        Me.lblAdresa.Name = "lblAdresa"
        Me.lblAdresa.Size = New System.Drawing.Size(286, 32)
        Me.lblAdresa.Tag = "3"
        Me.lblAdresa.Text = "Adresa"
        Me.lblAdresa.TextSize = New System.Drawing.Size(53, 19)
        '
        'lblTelefon
        '
        Me.lblTelefon.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.lblTelefon.AppearanceItemCaption.Options.UseFont = True
        Me.lblTelefon.Control = Me.txtTelefon
        Me.lblTelefon.Location = New System.Drawing.Point(66, 160)
        Me.lblTelefon.Name = "lblTelefon"
        Me.lblTelefon.Size = New System.Drawing.Size(286, 32)
        Me.lblTelefon.Tag = "10"
        Me.lblTelefon.Text = "Telefon"
        Me.lblTelefon.TextSize = New System.Drawing.Size(53, 19)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.chkAktivan
        Me.LayoutControlItem2.Location = New System.Drawing.Point(66, 192)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(286, 29)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.btnXLSX
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(246, 32)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(124, 26)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(106, 26)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(106, 32)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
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
        Me.btnObrisi.TabIndex = 6
        Me.btnObrisi.TabStop = False
        Me.btnObrisi.Tag = "227"
        Me.btnObrisi.Text = "Obriši"
        Me.btnObrisi.Visible = False
        '
        'frmPrevoznici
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
        Me.Name = "frmPrevoznici"
        Me.Tag = "133"
        Me.Text = "Prevoznici"
        Me.Controls.SetChildIndex(Me.btnNovi, 0)
        Me.Controls.SetChildIndex(Me.btnSnimi, 0)
        Me.Controls.SetChildIndex(Me.btnStampa, 0)
        Me.Controls.SetChildIndex(Me.btnZatvori, 0)
        Me.Controls.SetChildIndex(Me.LayoutPodaci, 0)
        Me.Controls.SetChildIndex(Me.btnObrisi, 0)
        CType(Me.LayoutPodaci, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutPodaci.ResumeLayout(False)
        CType(Me.chkAktivan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGrad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNaziv.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdPodaci, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTelefon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblNaziv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblGrad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblAdresa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTelefon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents colNaziv As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGrad As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtGrad As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtNaziv As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblID As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblNaziv As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblGrad As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents txtAdresa As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTelefon As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblAdresa As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblTelefon As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colAdresa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTelefon As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkAktivan As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colAktivan As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents btnXLSX As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnObrisi As DevExpress.XtraEditors.SimpleButton
End Class
