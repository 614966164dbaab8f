<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRobe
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRobe))
    Me.LayoutPodaci = New DevExpress.XtraLayout.LayoutControl()
    Me.chkAktivna = New DevExpress.XtraEditors.CheckEdit()
    Me.txtNaziv = New DevExpress.XtraEditors.TextEdit()
    Me.txtID = New DevExpress.XtraEditors.TextEdit()
    Me.grdPodaci = New DevExpress.XtraGrid.GridControl()
    Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
    Me.colID = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.colNaziv = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.colJm = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.colPoreskaStopa = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.colAktivna = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.lePoreskaStopa = New DevExpress.XtraEditors.LookUpEdit()
    Me.cboJm = New DevExpress.XtraEditors.ComboBoxEdit()
    Me.btnXLSX = New DevExpress.XtraEditors.SimpleButton()
    Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
    Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
    Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
    Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
    Me.lblID = New DevExpress.XtraLayout.LayoutControlItem()
    Me.lblNaziv = New DevExpress.XtraLayout.LayoutControlItem()
    Me.lblJm = New DevExpress.XtraLayout.LayoutControlItem()
    Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
    Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
    Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
    Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
    Me.lblPoreskaStopa = New DevExpress.XtraLayout.LayoutControlItem()
    Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.btnObrisi = New DevExpress.XtraEditors.SimpleButton()
    CType(Me.LayoutPodaci, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.LayoutPodaci.SuspendLayout()
    CType(Me.chkAktivna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtNaziv.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.grdPodaci, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lePoreskaStopa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.cboJm.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lblID, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lblNaziv, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lblJm, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lblPoreskaStopa, System.ComponentModel.ISupportInitialize).BeginInit()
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
    Me.LayoutPodaci.Controls.Add(Me.chkAktivna)
    Me.LayoutPodaci.Controls.Add(Me.txtNaziv)
    Me.LayoutPodaci.Controls.Add(Me.txtID)
    Me.LayoutPodaci.Controls.Add(Me.grdPodaci)
    Me.LayoutPodaci.Controls.Add(Me.lePoreskaStopa)
    Me.LayoutPodaci.Controls.Add(Me.cboJm)
    Me.LayoutPodaci.Controls.Add(Me.btnXLSX)
    Me.LayoutPodaci.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LayoutPodaci.Location = New System.Drawing.Point(0, 0)
    Me.LayoutPodaci.Name = "LayoutPodaci"
    Me.LayoutPodaci.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(804, 233, 450, 400)
    Me.LayoutPodaci.OptionsFocus.MoveFocusDirection = DevExpress.XtraLayout.MoveFocusDirection.DownThenAcross
    Me.LayoutPodaci.Root = Me.LayoutControlGroup1
    Me.LayoutPodaci.Size = New System.Drawing.Size(876, 483)
    Me.LayoutPodaci.TabIndex = 4
    Me.LayoutPodaci.Text = "LayoutControl1"
    '
    'chkAktivna
    '
    Me.chkAktivna.EditValue = True
    Me.chkAktivna.EnterMoveNextControl = True
    Me.chkAktivna.Location = New System.Drawing.Point(65, 172)
    Me.chkAktivna.Name = "chkAktivna"
    Me.chkAktivna.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
    Me.chkAktivna.Properties.Appearance.Options.UseFont = True
    Me.chkAktivna.Properties.Caption = "Aktivna"
    Me.chkAktivna.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.chkAktivna.Size = New System.Drawing.Size(315, 25)
    Me.chkAktivna.StyleController = Me.LayoutPodaci
    Me.chkAktivna.TabIndex = 8
    Me.chkAktivna.Tag = "74"
    '
    'txtNaziv
    '
    Me.txtNaziv.EnterMoveNextControl = True
    Me.txtNaziv.Location = New System.Drawing.Point(166, 76)
    Me.txtNaziv.Name = "txtNaziv"
    Me.txtNaziv.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
    Me.txtNaziv.Properties.Appearance.Options.UseFont = True
    Me.txtNaziv.Properties.MaxLength = 50
    Me.txtNaziv.Size = New System.Drawing.Size(214, 28)
    Me.txtNaziv.StyleController = Me.LayoutPodaci
    Me.txtNaziv.TabIndex = 1
    '
    'txtID
    '
    Me.txtID.Location = New System.Drawing.Point(166, 44)
    Me.txtID.Name = "txtID"
    Me.txtID.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
    Me.txtID.Properties.Appearance.Options.UseFont = True
    Me.txtID.Properties.ReadOnly = True
    Me.txtID.Size = New System.Drawing.Size(82, 28)
    Me.txtID.StyleController = Me.LayoutPodaci
    Me.txtID.TabIndex = 6
    Me.txtID.TabStop = False
    '
    'grdPodaci
    '
    Me.grdPodaci.Location = New System.Drawing.Point(405, 44)
    Me.grdPodaci.MainView = Me.GridView1
    Me.grdPodaci.Name = "grdPodaci"
    Me.grdPodaci.Size = New System.Drawing.Size(410, 371)
    Me.grdPodaci.TabIndex = 3
    Me.grdPodaci.Tag = "85"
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
    Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colID, Me.colNaziv, Me.colJm, Me.colPoreskaStopa, Me.colAktivna})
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
    Me.colID.Width = 68
    '
    'colNaziv
    '
    Me.colNaziv.Caption = "Naziv"
    Me.colNaziv.FieldName = "Naziv"
    Me.colNaziv.Name = "colNaziv"
    Me.colNaziv.Tag = "46"
    Me.colNaziv.Visible = True
    Me.colNaziv.VisibleIndex = 1
    Me.colNaziv.Width = 212
    '
    'colJm
    '
    Me.colJm.AppearanceCell.Options.UseTextOptions = True
    Me.colJm.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.colJm.Caption = "JM"
    Me.colJm.FieldName = "JedinicaMere"
    Me.colJm.Name = "colJm"
    Me.colJm.Tag = ""
    Me.colJm.UnboundType = DevExpress.Data.UnboundColumnType.[Object]
    Me.colJm.Visible = True
    Me.colJm.VisibleIndex = 2
    Me.colJm.Width = 82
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
    'colAktivna
    '
    Me.colAktivna.FieldName = "Aktivna"
    Me.colAktivna.Name = "colAktivna"
    Me.colAktivna.Tag = "74"
    Me.colAktivna.Visible = True
    Me.colAktivna.VisibleIndex = 3
    '
    'lePoreskaStopa
    '
    Me.lePoreskaStopa.EnterMoveNextControl = True
    Me.lePoreskaStopa.Location = New System.Drawing.Point(166, 140)
    Me.lePoreskaStopa.Name = "lePoreskaStopa"
    Me.lePoreskaStopa.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
    Me.lePoreskaStopa.Properties.Appearance.Options.UseFont = True
    Me.lePoreskaStopa.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 13.0!)
    Me.lePoreskaStopa.Properties.AppearanceDropDown.Options.UseFont = True
    Me.lePoreskaStopa.Properties.AppearanceDropDownHeader.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
    Me.lePoreskaStopa.Properties.AppearanceDropDownHeader.Options.UseFont = True
    Me.lePoreskaStopa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.lePoreskaStopa.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Sifra", "Sifra", 20, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Oznaka", "Oznaka"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Naziv", "Naziv", 50, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Procenat", "Procenat"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Aktivna", "Aktivna", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default])})
    Me.lePoreskaStopa.Properties.NullText = ""
    Me.lePoreskaStopa.Size = New System.Drawing.Size(214, 28)
    Me.lePoreskaStopa.StyleController = Me.LayoutPodaci
    Me.lePoreskaStopa.TabIndex = 7
    '
    'cboJm
    '
    Me.cboJm.EditValue = "kg"
    Me.cboJm.EnterMoveNextControl = True
    Me.cboJm.Location = New System.Drawing.Point(166, 108)
    Me.cboJm.Name = "cboJm"
    Me.cboJm.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
    Me.cboJm.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
    Me.cboJm.Properties.Appearance.Options.UseFont = True
    Me.cboJm.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 13.0!)
    Me.cboJm.Properties.AppearanceDropDown.Options.UseFont = True
    Me.cboJm.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.cboJm.Properties.DropDownRows = 9
    Me.cboJm.Properties.Items.AddRange(New Object() {"Kom", "kg", "g", "t", "l", "dl", "m", "m2", "m3"})
    Me.cboJm.Properties.PopupSizeable = True
    Me.cboJm.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
    Me.cboJm.Size = New System.Drawing.Size(214, 28)
    Me.cboJm.StyleController = Me.LayoutPodaci
    Me.cboJm.TabIndex = 2
    '
    'btnXLSX
    '
    Me.btnXLSX.ImageOptions.Image = CType(resources.GetObject("btnXLSX.ImageOptions.Image"), System.Drawing.Image)
    Me.btnXLSX.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.RightCenter
    Me.btnXLSX.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopLeft
    Me.btnXLSX.Location = New System.Drawing.Point(278, 44)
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
    Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.lblID, Me.lblNaziv, Me.lblJm, Me.LayoutControlItem1, Me.EmptySpaceItem1, Me.EmptySpaceItem5, Me.EmptySpaceItem6, Me.EmptySpaceItem7, Me.lblPoreskaStopa, Me.LayoutControlItem2, Me.LayoutControlItem3})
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
    Me.EmptySpaceItem2.Size = New System.Drawing.Size(53, 463)
    Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
    '
    'EmptySpaceItem3
    '
    Me.EmptySpaceItem3.AllowHotTrack = False
    Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
    Me.EmptySpaceItem3.Location = New System.Drawing.Point(807, 0)
    Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
    Me.EmptySpaceItem3.Size = New System.Drawing.Size(49, 463)
    Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
    '
    'EmptySpaceItem4
    '
    Me.EmptySpaceItem4.AllowHotTrack = False
    Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
    Me.EmptySpaceItem4.Location = New System.Drawing.Point(53, 0)
    Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(104, 24)
    Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
    Me.EmptySpaceItem4.Size = New System.Drawing.Size(754, 32)
    Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
    '
    'lblID
    '
    Me.lblID.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
    Me.lblID.AppearanceItemCaption.Options.UseFont = True
    Me.lblID.Control = Me.txtID
    Me.lblID.Location = New System.Drawing.Point(53, 32)
    Me.lblID.Name = "lblID"
    Me.lblID.Size = New System.Drawing.Size(187, 32)
    Me.lblID.Tag = "45"
    Me.lblID.Text = "ID"
    Me.lblID.TextSize = New System.Drawing.Size(98, 19)
    '
    'lblNaziv
    '
    Me.lblNaziv.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
    Me.lblNaziv.AppearanceItemCaption.Options.UseFont = True
    Me.lblNaziv.Control = Me.txtNaziv
    Me.lblNaziv.Location = New System.Drawing.Point(53, 64)
    Me.lblNaziv.Name = "lblNaziv"
    Me.lblNaziv.Size = New System.Drawing.Size(319, 32)
    Me.lblNaziv.Tag = "1"
    Me.lblNaziv.Text = "Naziv"
    Me.lblNaziv.TextSize = New System.Drawing.Size(98, 19)
    '
    'lblJm
    '
    Me.lblJm.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
    Me.lblJm.AppearanceItemCaption.Options.UseFont = True
    Me.lblJm.Control = Me.cboJm
    Me.lblJm.Location = New System.Drawing.Point(53, 96)
    Me.lblJm.Name = "lblJm"
    Me.lblJm.Size = New System.Drawing.Size(319, 32)
    Me.lblJm.Tag = "85"
    Me.lblJm.Text = "Jedinica mere"
    Me.lblJm.TextSize = New System.Drawing.Size(98, 19)
    '
    'LayoutControlItem1
    '
    Me.LayoutControlItem1.Control = Me.grdPodaci
    Me.LayoutControlItem1.Location = New System.Drawing.Point(393, 32)
    Me.LayoutControlItem1.MinSize = New System.Drawing.Size(104, 24)
    Me.LayoutControlItem1.Name = "LayoutControlItem1"
    Me.LayoutControlItem1.Size = New System.Drawing.Size(414, 375)
    Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem1.TextVisible = False
    '
    'EmptySpaceItem1
    '
    Me.EmptySpaceItem1.AllowHotTrack = False
    Me.EmptySpaceItem1.Location = New System.Drawing.Point(53, 407)
    Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
    Me.EmptySpaceItem1.Size = New System.Drawing.Size(754, 56)
    Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
    '
    'EmptySpaceItem5
    '
    Me.EmptySpaceItem5.AllowHotTrack = False
    Me.EmptySpaceItem5.Location = New System.Drawing.Point(53, 189)
    Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
    Me.EmptySpaceItem5.Size = New System.Drawing.Size(319, 218)
    Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
    '
    'EmptySpaceItem6
    '
    Me.EmptySpaceItem6.AllowHotTrack = False
    Me.EmptySpaceItem6.Location = New System.Drawing.Point(372, 32)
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
    Me.EmptySpaceItem7.Location = New System.Drawing.Point(240, 32)
    Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
    Me.EmptySpaceItem7.Size = New System.Drawing.Size(26, 32)
    Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
    '
    'lblPoreskaStopa
    '
    Me.lblPoreskaStopa.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
    Me.lblPoreskaStopa.AppearanceItemCaption.Options.UseFont = True
    Me.lblPoreskaStopa.Control = Me.lePoreskaStopa
    Me.lblPoreskaStopa.Location = New System.Drawing.Point(53, 128)
    Me.lblPoreskaStopa.Name = "lblPoreskaStopa"
    Me.lblPoreskaStopa.Size = New System.Drawing.Size(319, 32)
    Me.lblPoreskaStopa.Tag = "86"
    Me.lblPoreskaStopa.Text = "Poreska stopa"
    Me.lblPoreskaStopa.TextSize = New System.Drawing.Size(98, 19)
    '
    'LayoutControlItem2
    '
    Me.LayoutControlItem2.Control = Me.chkAktivna
    Me.LayoutControlItem2.Location = New System.Drawing.Point(53, 160)
    Me.LayoutControlItem2.Name = "LayoutControlItem2"
    Me.LayoutControlItem2.Size = New System.Drawing.Size(319, 29)
    Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem2.TextVisible = False
    '
    'LayoutControlItem3
    '
    Me.LayoutControlItem3.Control = Me.btnXLSX
    Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
    Me.LayoutControlItem3.Location = New System.Drawing.Point(266, 32)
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
    'frmRobe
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
    Me.Name = "frmRobe"
    Me.Tag = "134"
    Me.Text = "Robe"
    Me.Controls.SetChildIndex(Me.btnNovi, 0)
    Me.Controls.SetChildIndex(Me.btnSnimi, 0)
    Me.Controls.SetChildIndex(Me.btnStampa, 0)
    Me.Controls.SetChildIndex(Me.btnZatvori, 0)
    Me.Controls.SetChildIndex(Me.LayoutPodaci, 0)
    Me.Controls.SetChildIndex(Me.btnObrisi, 0)
    CType(Me.LayoutPodaci, System.ComponentModel.ISupportInitialize).EndInit()
    Me.LayoutPodaci.ResumeLayout(False)
    CType(Me.chkAktivna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtNaziv.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.grdPodaci, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lePoreskaStopa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.cboJm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lblID, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lblNaziv, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lblJm, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lblPoreskaStopa, System.ComponentModel.ISupportInitialize).EndInit()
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
  Friend WithEvents colJm As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
  Friend WithEvents txtNaziv As DevExpress.XtraEditors.TextEdit
  Friend WithEvents txtID As DevExpress.XtraEditors.TextEdit
  Friend WithEvents lblID As DevExpress.XtraLayout.LayoutControlItem
  Friend WithEvents lblNaziv As DevExpress.XtraLayout.LayoutControlItem
  Friend WithEvents lblJm As DevExpress.XtraLayout.LayoutControlItem
  Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
  Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
  Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
  Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
  Friend WithEvents lePoreskaStopa As DevExpress.XtraEditors.LookUpEdit
  Friend WithEvents lblPoreskaStopa As DevExpress.XtraLayout.LayoutControlItem
  Friend WithEvents colPoreskaStopa As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents cboJm As DevExpress.XtraEditors.ComboBoxEdit
  Friend WithEvents chkAktivna As DevExpress.XtraEditors.CheckEdit
  Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
  Friend WithEvents colAktivna As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents btnXLSX As DevExpress.XtraEditors.SimpleButton
  Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
  Friend WithEvents btnObrisi As DevExpress.XtraEditors.SimpleButton
End Class
