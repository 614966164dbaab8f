<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMaticniPodaci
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMaticniPodaci))
        Me.LayoutMaticniPodaci = New DevExpress.XtraLayout.LayoutControl()
        Me.grdPodaci = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOpis = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtGrad = New DevExpress.XtraEditors.TextEdit()
        Me.txtNaziv = New DevExpress.XtraEditors.TextEdit()
        Me.txtAdresa = New DevExpress.XtraEditors.TextEdit()
        Me.txtTelefon = New DevExpress.XtraEditors.TextEdit()
        Me.txtLogo = New DevExpress.XtraEditors.ButtonEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lblGrad = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblNaziv = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblAdresa = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblLogo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblTelefon = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblLokacijaVage = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BehaviorManager1 = New DevExpress.Utils.Behaviors.BehaviorManager(Me.components)
        CType(Me.LayoutMaticniPodaci, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutMaticniPodaci.SuspendLayout()
        CType(Me.grdPodaci, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGrad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNaziv.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdresa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTelefon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLogo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblGrad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblNaziv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAdresa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTelefon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblLokacijaVage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.btnNovi.ImageOptions.Image = CType(resources.GetObject("btnNovi.ImageOptions.Image"), System.Drawing.Image)
        Me.btnNovi.LookAndFeel.SkinName = "Pumpkin"
        Me.btnNovi.LookAndFeel.UseDefaultLookAndFeel = False
        '
        'LayoutMaticniPodaci
        '
        Me.LayoutMaticniPodaci.AllowCustomization = False
        Me.LayoutMaticniPodaci.Controls.Add(Me.grdPodaci)
        Me.LayoutMaticniPodaci.Controls.Add(Me.txtGrad)
        Me.LayoutMaticniPodaci.Controls.Add(Me.txtNaziv)
        Me.LayoutMaticniPodaci.Controls.Add(Me.txtAdresa)
        Me.LayoutMaticniPodaci.Controls.Add(Me.txtTelefon)
        Me.LayoutMaticniPodaci.Controls.Add(Me.txtLogo)
        Me.LayoutMaticniPodaci.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutMaticniPodaci.Location = New System.Drawing.Point(0, 0)
        Me.LayoutMaticniPodaci.Name = "LayoutMaticniPodaci"
        Me.LayoutMaticniPodaci.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(804, 247, 450, 400)
        Me.LayoutMaticniPodaci.Root = Me.LayoutControlGroup1
        Me.LayoutMaticniPodaci.Size = New System.Drawing.Size(876, 483)
        Me.LayoutMaticniPodaci.TabIndex = 1
        Me.LayoutMaticniPodaci.Text = "LayoutControl1"
        '
        'grdPodaci
        '
        Me.grdPodaci.Location = New System.Drawing.Point(232, 219)
        Me.grdPodaci.MainView = Me.GridView1
        Me.grdPodaci.Name = "grdPodaci"
        Me.grdPodaci.Size = New System.Drawing.Size(510, 166)
        Me.grdPodaci.TabIndex = 8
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
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colID, Me.colOpis})
        Me.GridView1.GridControl = Me.grdPodaci
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AlignGroupSummaryInGroupRow = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView1.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView1.OptionsBehavior.AllowFixedGroups = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.AllowGroupExpandAnimation = DevExpress.Utils.DefaultBoolean.[False]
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
        Me.GridView1.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.GridView1.OptionsView.ShowDetailButtons = False
        Me.GridView1.OptionsView.ShowGroupExpandCollapseButtons = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'colID
        '
        Me.colID.AppearanceCell.Options.UseTextOptions = True
        Me.colID.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colID.Caption = "ID"
        Me.colID.FieldName = "ID"
        Me.colID.Name = "colID"
        Me.colID.OptionsColumn.AllowEdit = False
        Me.colID.Tag = "45"
        Me.colID.Visible = True
        Me.colID.VisibleIndex = 0
        Me.colID.Width = 68
        '
        'colOpis
        '
        Me.colOpis.Caption = "Opis"
        Me.colOpis.FieldName = "Opis"
        Me.colOpis.Name = "colOpis"
        Me.colOpis.Tag = "228"
        Me.colOpis.Visible = True
        Me.colOpis.VisibleIndex = 1
        Me.colOpis.Width = 212
        '
        'txtGrad
        '
        Me.txtGrad.EnterMoveNextControl = True
        Me.txtGrad.Location = New System.Drawing.Point(232, 91)
        Me.txtGrad.Name = "txtGrad"
        Me.txtGrad.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.txtGrad.Properties.Appearance.Options.UseFont = True
        Me.txtGrad.Properties.MaxLength = 20
        Me.txtGrad.Size = New System.Drawing.Size(510, 28)
        Me.txtGrad.StyleController = Me.LayoutMaticniPodaci
        Me.txtGrad.TabIndex = 4
        Me.txtGrad.Tag = ""
        '
        'txtNaziv
        '
        Me.txtNaziv.EnterMoveNextControl = True
        Me.txtNaziv.Location = New System.Drawing.Point(232, 59)
        Me.txtNaziv.Name = "txtNaziv"
        Me.txtNaziv.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.txtNaziv.Properties.Appearance.Options.UseFont = True
        Me.txtNaziv.Properties.MaxLength = 100
        Me.txtNaziv.Size = New System.Drawing.Size(510, 28)
        Me.txtNaziv.StyleController = Me.LayoutMaticniPodaci
        Me.txtNaziv.TabIndex = 5
        Me.txtNaziv.Tag = ""
        '
        'txtAdresa
        '
        Me.txtAdresa.EnterMoveNextControl = True
        Me.txtAdresa.Location = New System.Drawing.Point(232, 123)
        Me.txtAdresa.Name = "txtAdresa"
        Me.txtAdresa.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.txtAdresa.Properties.Appearance.Options.UseFont = True
        Me.txtAdresa.Properties.MaxLength = 50
        Me.txtAdresa.Size = New System.Drawing.Size(510, 28)
        Me.txtAdresa.StyleController = Me.LayoutMaticniPodaci
        Me.txtAdresa.TabIndex = 6
        Me.txtAdresa.Tag = ""
        '
        'txtTelefon
        '
        Me.txtTelefon.EnterMoveNextControl = True
        Me.txtTelefon.Location = New System.Drawing.Point(232, 155)
        Me.txtTelefon.Name = "txtTelefon"
        Me.txtTelefon.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.txtTelefon.Properties.Appearance.Options.UseFont = True
        Me.txtTelefon.Properties.MaxLength = 50
        Me.txtTelefon.Size = New System.Drawing.Size(510, 28)
        Me.txtTelefon.StyleController = Me.LayoutMaticniPodaci
        Me.txtTelefon.TabIndex = 6
        Me.txtTelefon.Tag = ""
        '
        'txtLogo
        '
        Me.BehaviorManager1.SetBehaviors(Me.txtLogo, New DevExpress.Utils.Behaviors.Behavior() {DevExpress.Utils.Behaviors.Common.OpenFileBehavior.Create(GetType(DevExpress.XtraEditors.Behaviors.OpenFileBehaviorSourceForButtonEdit), True, DevExpress.Utils.Behaviors.Common.FileIconSize.Large, Nothing, Nothing, DevExpress.Utils.Behaviors.Common.CompletionMode.FileSystem, "Text files (*.txt)|*.txt", Nothing, DevExpress.Utils.CommonDialogs.FileBrowserStyle.Normal)})
        Me.txtLogo.Location = New System.Drawing.Point(232, 187)
        Me.txtLogo.Name = "txtLogo"
        Me.txtLogo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.txtLogo.Properties.Appearance.Options.UseFont = True
        Me.txtLogo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtLogo.Properties.MaxLength = 255
        Me.txtLogo.Size = New System.Drawing.Size(510, 28)
        Me.txtLogo.StyleController = Me.LayoutMaticniPodaci
        Me.txtLogo.TabIndex = 6
        Me.txtLogo.Tag = ""
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "Root"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.lblGrad, Me.lblNaziv, Me.lblAdresa, Me.lblLogo, Me.lblTelefon, Me.lblLokacijaVage, Me.EmptySpaceItem5})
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
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(122, 463)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(734, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(122, 463)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(122, 0)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(612, 47)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'lblGrad
        '
        Me.lblGrad.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.lblGrad.AppearanceItemCaption.Options.UseFont = True
        Me.lblGrad.Control = Me.txtGrad
        Me.lblGrad.Location = New System.Drawing.Point(122, 79)
        Me.lblGrad.Name = "lblGrad"
        Me.lblGrad.Size = New System.Drawing.Size(612, 32)
        Me.lblGrad.Tag = "2"
        Me.lblGrad.Text = "Grad"
        Me.lblGrad.TextSize = New System.Drawing.Size(95, 19)
        '
        'lblNaziv
        '
        Me.lblNaziv.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.lblNaziv.AppearanceItemCaption.Options.UseFont = True
        Me.lblNaziv.Control = Me.txtNaziv
        Me.lblNaziv.Location = New System.Drawing.Point(122, 47)
        Me.lblNaziv.Name = "lblNaziv"
        Me.lblNaziv.Size = New System.Drawing.Size(612, 32)
        Me.lblNaziv.Tag = "1"
        Me.lblNaziv.Text = "Naziv"
        Me.lblNaziv.TextSize = New System.Drawing.Size(95, 19)
        '
        'lblAdresa
        '
        Me.lblAdresa.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.lblAdresa.AppearanceItemCaption.Options.UseFont = True
        Me.lblAdresa.Control = Me.txtAdresa
        Me.lblAdresa.Location = New System.Drawing.Point(122, 111)
        Me.lblAdresa.Name = "lblAdresa"
        Me.lblAdresa.Size = New System.Drawing.Size(612, 32)
        Me.lblAdresa.Tag = "3"
        Me.lblAdresa.Text = "Adresa"
        Me.lblAdresa.TextSize = New System.Drawing.Size(95, 19)
        '
        'lblLogo
        '
        Me.lblLogo.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.lblLogo.AppearanceItemCaption.Options.UseFont = True
        Me.lblLogo.Control = Me.txtLogo
        Me.lblLogo.CustomizationFormText = "Adresa"
        Me.lblLogo.Location = New System.Drawing.Point(122, 175)
        Me.lblLogo.Name = "lblLogo"
        Me.lblLogo.Size = New System.Drawing.Size(612, 32)
        Me.lblLogo.Tag = "11"
        Me.lblLogo.Text = "Logo"
        Me.lblLogo.TextSize = New System.Drawing.Size(95, 19)
        '
        'lblTelefon
        '
        Me.lblTelefon.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.lblTelefon.AppearanceItemCaption.Options.UseFont = True
        Me.lblTelefon.Control = Me.txtTelefon
        Me.lblTelefon.CustomizationFormText = "Adresa"
        Me.lblTelefon.Location = New System.Drawing.Point(122, 143)
        Me.lblTelefon.Name = "lblTelefon"
        Me.lblTelefon.Size = New System.Drawing.Size(612, 32)
        Me.lblTelefon.Tag = "10"
        Me.lblTelefon.Text = "Telefon"
        Me.lblTelefon.TextSize = New System.Drawing.Size(95, 19)
        '
        'lblLokacijaVage
        '
        Me.lblLokacijaVage.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.lblLokacijaVage.AppearanceItemCaption.Options.UseFont = True
        Me.lblLokacijaVage.AppearanceItemCaption.Options.UseTextOptions = True
        Me.lblLokacijaVage.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblLokacijaVage.Control = Me.grdPodaci
        Me.lblLokacijaVage.CustomizationFormText = "Lokacije vaga"
        Me.lblLokacijaVage.Location = New System.Drawing.Point(122, 207)
        Me.lblLokacijaVage.Name = "lblLokacijaVage"
        Me.lblLokacijaVage.Size = New System.Drawing.Size(612, 170)
        Me.lblLokacijaVage.Tag = "70"
        Me.lblLokacijaVage.Text = "Lokacije vaga"
        Me.lblLokacijaVage.TextLocation = DevExpress.Utils.Locations.Left
        Me.lblLokacijaVage.TextSize = New System.Drawing.Size(95, 19)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(122, 377)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(612, 86)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'frmMaticniPodaci
        '
        Me.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.BackwardDiagonal
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(876, 534)
        Me.Controls.Add(Me.LayoutMaticniPodaci)
        Me.Location = New System.Drawing.Point(0, 0)
        Me.LookAndFeel.TouchUIMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "frmMaticniPodaci"
        Me.Tag = "128"
        Me.Text = "Maticni podaci"
        Me.Controls.SetChildIndex(Me.btnNovi, 0)
        Me.Controls.SetChildIndex(Me.btnSnimi, 0)
        Me.Controls.SetChildIndex(Me.btnStampa, 0)
        Me.Controls.SetChildIndex(Me.btnZatvori, 0)
        Me.Controls.SetChildIndex(Me.LayoutMaticniPodaci, 0)
        CType(Me.LayoutMaticniPodaci, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutMaticniPodaci.ResumeLayout(False)
        CType(Me.grdPodaci, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGrad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNaziv.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTelefon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLogo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblGrad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblNaziv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblAdresa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTelefon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblLokacijaVage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutMaticniPodaci As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents txtGrad As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtNaziv As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAdresa As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblGrad As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblNaziv As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblAdresa As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblLogo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtTelefon As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblTelefon As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grdPodaci As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOpis As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblLokacijaVage As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents txtLogo As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents BehaviorManager1 As DevExpress.Utils.Behaviors.BehaviorManager
End Class
