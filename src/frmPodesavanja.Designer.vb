<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPodesavanja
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPodesavanja))
        Me.LayoutPodesavanja = New DevExpress.XtraLayout.LayoutControl()
        Me.txtPutanjaDoBaze = New DevExpress.XtraEditors.TextEdit()
        Me.tsBazaULokalu = New DevExpress.XtraEditors.ToggleSwitch()
        Me.chkSnimanje = New DevExpress.XtraEditors.CheckEdit()
        Me.btnJezikEdit = New DevExpress.XtraEditors.SimpleButton()
        Me.txtParametar4 = New DevExpress.XtraEditors.TextEdit()
        Me.txtParametar3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtParametar2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtParametar1 = New DevExpress.XtraEditors.TextEdit()
        Me.chkParam4 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkParam3 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkParam2 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkParam1 = New DevExpress.XtraEditors.CheckEdit()
        Me.leJezik = New DevExpress.XtraEditors.LookUpEdit()
        Me.leLokacija = New DevExpress.XtraEditors.LookUpEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lblJezik = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblParametar1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblParametar2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblParametar3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblParametar4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblLokacija = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lcgLokacijaBaze = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcPutanjaDoBaze = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.LayoutPodesavanja, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutPodesavanja.SuspendLayout()
        CType(Me.txtPutanjaDoBaze.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tsBazaULokalu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSnimanje.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtParametar4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtParametar3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtParametar2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtParametar1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkParam4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkParam3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkParam2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkParam1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.leJezik.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.leLokacija.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblJezik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblParametar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblParametar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblParametar3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblParametar4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblLokacija, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgLokacijaBaze, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcPutanjaDoBaze, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'LayoutPodesavanja
        '
        Me.LayoutPodesavanja.AllowCustomization = False
        Me.LayoutPodesavanja.Controls.Add(Me.txtPutanjaDoBaze)
        Me.LayoutPodesavanja.Controls.Add(Me.tsBazaULokalu)
        Me.LayoutPodesavanja.Controls.Add(Me.chkSnimanje)
        Me.LayoutPodesavanja.Controls.Add(Me.btnJezikEdit)
        Me.LayoutPodesavanja.Controls.Add(Me.txtParametar4)
        Me.LayoutPodesavanja.Controls.Add(Me.txtParametar3)
        Me.LayoutPodesavanja.Controls.Add(Me.txtParametar2)
        Me.LayoutPodesavanja.Controls.Add(Me.txtParametar1)
        Me.LayoutPodesavanja.Controls.Add(Me.chkParam4)
        Me.LayoutPodesavanja.Controls.Add(Me.chkParam3)
        Me.LayoutPodesavanja.Controls.Add(Me.chkParam2)
        Me.LayoutPodesavanja.Controls.Add(Me.chkParam1)
        Me.LayoutPodesavanja.Controls.Add(Me.leJezik)
        Me.LayoutPodesavanja.Controls.Add(Me.leLokacija)
        Me.LayoutPodesavanja.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutPodesavanja.Location = New System.Drawing.Point(0, 0)
        Me.LayoutPodesavanja.Name = "LayoutPodesavanja"
        Me.LayoutPodesavanja.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(564, 114, 450, 400)
        Me.LayoutPodesavanja.Root = Me.LayoutControlGroup1
        Me.LayoutPodesavanja.Size = New System.Drawing.Size(876, 483)
        Me.LayoutPodesavanja.TabIndex = 4
        Me.LayoutPodesavanja.Text = "LayoutControl1"
        '
        'txtPutanjaDoBaze
        '
        Me.txtPutanjaDoBaze.EnterMoveNextControl = True
        Me.txtPutanjaDoBaze.Location = New System.Drawing.Point(164, 347)
        Me.txtPutanjaDoBaze.Name = "txtPutanjaDoBaze"
        Me.txtPutanjaDoBaze.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.txtPutanjaDoBaze.Properties.Appearance.Options.UseFont = True
        Me.txtPutanjaDoBaze.Size = New System.Drawing.Size(540, 28)
        Me.txtPutanjaDoBaze.StyleController = Me.LayoutPodesavanja
        Me.txtPutanjaDoBaze.TabIndex = 16
        '
        'tsBazaULokalu
        '
        Me.tsBazaULokalu.Location = New System.Drawing.Point(164, 312)
        Me.tsBazaULokalu.Name = "tsBazaULokalu"
        Me.tsBazaULokalu.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.tsBazaULokalu.Properties.Appearance.Options.UseFont = True
        Me.tsBazaULokalu.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.tsBazaULokalu.Properties.OffText = "Na lokalnoj radnoj stanici"
        Me.tsBazaULokalu.Properties.OnText = "Na mrežnom računaru"
        Me.tsBazaULokalu.Size = New System.Drawing.Size(540, 31)
        Me.tsBazaULokalu.StyleController = Me.LayoutPodesavanja
        Me.tsBazaULokalu.TabIndex = 15
        Me.tsBazaULokalu.Tag = "107"
        '
        'chkSnimanje
        '
        Me.chkSnimanje.EnterMoveNextControl = True
        Me.chkSnimanje.Location = New System.Drawing.Point(429, 232)
        Me.chkSnimanje.Name = "chkSnimanje"
        Me.chkSnimanje.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.chkSnimanje.Properties.Appearance.Options.UseFont = True
        Me.chkSnimanje.Properties.Caption = ""
        Me.chkSnimanje.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.chkSnimanje.Properties.GlyphVerticalAlignment = DevExpress.Utils.VertAlignment.Center
        Me.chkSnimanje.Size = New System.Drawing.Size(287, 19)
        Me.chkSnimanje.StyleController = Me.LayoutPodesavanja
        Me.chkSnimanje.TabIndex = 0
        Me.chkSnimanje.Tag = ""
        '
        'btnJezikEdit
        '
        Me.btnJezikEdit.ImageOptions.Image = CType(resources.GetObject("btnJezikEdit.ImageOptions.Image"), System.Drawing.Image)
        Me.btnJezikEdit.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnJezikEdit.Location = New System.Drawing.Point(688, 40)
        Me.btnJezikEdit.MinimumSize = New System.Drawing.Size(28, 28)
        Me.btnJezikEdit.Name = "btnJezikEdit"
        Me.btnJezikEdit.Size = New System.Drawing.Size(28, 28)
        Me.btnJezikEdit.StyleController = Me.LayoutPodesavanja
        Me.btnJezikEdit.TabIndex = 1
        '
        'txtParametar4
        '
        Me.txtParametar4.EnterMoveNextControl = True
        Me.txtParametar4.Location = New System.Drawing.Point(429, 200)
        Me.txtParametar4.Name = "txtParametar4"
        Me.txtParametar4.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.txtParametar4.Properties.Appearance.Options.UseFont = True
        Me.txtParametar4.Size = New System.Drawing.Size(255, 28)
        Me.txtParametar4.StyleController = Me.LayoutPodesavanja
        Me.txtParametar4.TabIndex = 12
        '
        'txtParametar3
        '
        Me.txtParametar3.EnterMoveNextControl = True
        Me.txtParametar3.Location = New System.Drawing.Point(429, 168)
        Me.txtParametar3.Name = "txtParametar3"
        Me.txtParametar3.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.txtParametar3.Properties.Appearance.Options.UseFont = True
        Me.txtParametar3.Size = New System.Drawing.Size(255, 28)
        Me.txtParametar3.StyleController = Me.LayoutPodesavanja
        Me.txtParametar3.TabIndex = 10
        '
        'txtParametar2
        '
        Me.txtParametar2.EnterMoveNextControl = True
        Me.txtParametar2.Location = New System.Drawing.Point(429, 136)
        Me.txtParametar2.Name = "txtParametar2"
        Me.txtParametar2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.txtParametar2.Properties.Appearance.Options.UseFont = True
        Me.txtParametar2.Size = New System.Drawing.Size(255, 28)
        Me.txtParametar2.StyleController = Me.LayoutPodesavanja
        Me.txtParametar2.TabIndex = 8
        '
        'txtParametar1
        '
        Me.txtParametar1.EnterMoveNextControl = True
        Me.txtParametar1.Location = New System.Drawing.Point(429, 104)
        Me.txtParametar1.Name = "txtParametar1"
        Me.txtParametar1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.txtParametar1.Properties.Appearance.Options.UseFont = True
        Me.txtParametar1.Size = New System.Drawing.Size(255, 28)
        Me.txtParametar1.StyleController = Me.LayoutPodesavanja
        Me.txtParametar1.TabIndex = 6
        '
        'chkParam4
        '
        Me.chkParam4.Location = New System.Drawing.Point(688, 200)
        Me.chkParam4.Name = "chkParam4"
        Me.chkParam4.Properties.Caption = ""
        Me.chkParam4.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.chkParam4.Properties.GlyphVerticalAlignment = DevExpress.Utils.VertAlignment.Center
        Me.chkParam4.Size = New System.Drawing.Size(28, 19)
        Me.chkParam4.StyleController = Me.LayoutPodesavanja
        Me.chkParam4.TabIndex = 13
        Me.chkParam4.TabStop = False
        '
        'chkParam3
        '
        Me.chkParam3.Location = New System.Drawing.Point(688, 168)
        Me.chkParam3.Name = "chkParam3"
        Me.chkParam3.Properties.Caption = ""
        Me.chkParam3.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.chkParam3.Properties.GlyphVerticalAlignment = DevExpress.Utils.VertAlignment.Center
        Me.chkParam3.Size = New System.Drawing.Size(28, 19)
        Me.chkParam3.StyleController = Me.LayoutPodesavanja
        Me.chkParam3.TabIndex = 11
        Me.chkParam3.TabStop = False
        '
        'chkParam2
        '
        Me.chkParam2.Location = New System.Drawing.Point(688, 136)
        Me.chkParam2.Name = "chkParam2"
        Me.chkParam2.Properties.Caption = ""
        Me.chkParam2.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.chkParam2.Properties.GlyphVerticalAlignment = DevExpress.Utils.VertAlignment.Center
        Me.chkParam2.Size = New System.Drawing.Size(28, 19)
        Me.chkParam2.StyleController = Me.LayoutPodesavanja
        Me.chkParam2.TabIndex = 9
        Me.chkParam2.TabStop = False
        '
        'chkParam1
        '
        Me.chkParam1.Location = New System.Drawing.Point(688, 104)
        Me.chkParam1.Name = "chkParam1"
        Me.chkParam1.Properties.Caption = ""
        Me.chkParam1.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.chkParam1.Properties.GlyphVerticalAlignment = DevExpress.Utils.VertAlignment.Center
        Me.chkParam1.Size = New System.Drawing.Size(28, 19)
        Me.chkParam1.StyleController = Me.LayoutPodesavanja
        Me.chkParam1.TabIndex = 7
        Me.chkParam1.TabStop = False
        '
        'leJezik
        '
        Me.leJezik.EnterMoveNextControl = True
        Me.leJezik.Location = New System.Drawing.Point(429, 40)
        Me.leJezik.Name = "leJezik"
        Me.leJezik.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.leJezik.Properties.Appearance.Options.UseFont = True
        Me.leJezik.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.leJezik.Properties.AppearanceDropDown.Options.UseFont = True
        Me.leJezik.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.leJezik.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ID", "ID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Naziv", "Naziv", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.leJezik.Properties.NullText = ""
        Me.leJezik.Properties.ShowFooter = False
        Me.leJezik.Properties.ShowHeader = False
        Me.leJezik.Size = New System.Drawing.Size(255, 28)
        Me.leJezik.StyleController = Me.LayoutPodesavanja
        Me.leJezik.TabIndex = 0
        '
        'leLokacija
        '
        Me.leLokacija.EnterMoveNextControl = True
        Me.leLokacija.Location = New System.Drawing.Point(429, 72)
        Me.leLokacija.Name = "leLokacija"
        Me.leLokacija.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.leLokacija.Properties.Appearance.Options.UseFont = True
        Me.leLokacija.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.leLokacija.Properties.AppearanceDropDown.Options.UseFont = True
        Me.leLokacija.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.leLokacija.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ID", "ID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Opis", "Opis")})
        Me.leLokacija.Properties.NullText = ""
        Me.leLokacija.Properties.ShowFooter = False
        Me.leLokacija.Properties.ShowHeader = False
        Me.leLokacija.Size = New System.Drawing.Size(255, 28)
        Me.leLokacija.StyleController = Me.LayoutPodesavanja
        Me.leLokacija.TabIndex = 14
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "Root"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.EmptySpaceItem5, Me.lblJezik, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.lblParametar1, Me.lblParametar2, Me.lblParametar3, Me.lblParametar4, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.lblLokacija, Me.EmptySpaceItem6, Me.lcgLokacijaBaze, Me.EmptySpaceItem1})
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
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(140, 463)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(708, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(148, 463)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(140, 0)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(568, 28)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(140, 379)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(568, 84)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'lblJezik
        '
        Me.lblJezik.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.lblJezik.AppearanceItemCaption.Options.UseFont = True
        Me.lblJezik.Control = Me.leJezik
        Me.lblJezik.Location = New System.Drawing.Point(140, 28)
        Me.lblJezik.Name = "lblJezik"
        Me.lblJezik.Size = New System.Drawing.Size(536, 32)
        Me.lblJezik.Tag = "7"
        Me.lblJezik.Text = "Jezik"
        Me.lblJezik.TextSize = New System.Drawing.Size(274, 19)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.chkParam1
        Me.LayoutControlItem1.Location = New System.Drawing.Point(676, 92)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(32, 32)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(32, 32)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(32, 32)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.chkParam2
        Me.LayoutControlItem2.Location = New System.Drawing.Point(676, 124)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(32, 32)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(32, 32)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(32, 32)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.chkParam3
        Me.LayoutControlItem3.Location = New System.Drawing.Point(676, 156)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(32, 32)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(32, 32)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(32, 32)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.chkParam4
        Me.LayoutControlItem4.Location = New System.Drawing.Point(676, 188)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(32, 32)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(32, 32)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(32, 32)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'lblParametar1
        '
        Me.lblParametar1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.lblParametar1.AppearanceItemCaption.Options.UseFont = True
        Me.lblParametar1.Control = Me.txtParametar1
        Me.lblParametar1.Enabled = False
        Me.lblParametar1.Location = New System.Drawing.Point(140, 92)
        Me.lblParametar1.Name = "lblParametar1"
        Me.lblParametar1.Size = New System.Drawing.Size(536, 32)
        Me.lblParametar1.Tag = "14"
        Me.lblParametar1.Text = "Parametar 1"
        Me.lblParametar1.TextSize = New System.Drawing.Size(274, 19)
        '
        'lblParametar2
        '
        Me.lblParametar2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.lblParametar2.AppearanceItemCaption.Options.UseFont = True
        Me.lblParametar2.Control = Me.txtParametar2
        Me.lblParametar2.Enabled = False
        Me.lblParametar2.Location = New System.Drawing.Point(140, 124)
        Me.lblParametar2.Name = "lblParametar2"
        Me.lblParametar2.Size = New System.Drawing.Size(536, 32)
        Me.lblParametar2.Tag = "15"
        Me.lblParametar2.Text = "Parametar 2"
        Me.lblParametar2.TextSize = New System.Drawing.Size(274, 19)
        '
        'lblParametar3
        '
        Me.lblParametar3.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.lblParametar3.AppearanceItemCaption.Options.UseFont = True
        Me.lblParametar3.Control = Me.txtParametar3
        Me.lblParametar3.Enabled = False
        Me.lblParametar3.Location = New System.Drawing.Point(140, 156)
        Me.lblParametar3.Name = "lblParametar3"
        Me.lblParametar3.Size = New System.Drawing.Size(536, 32)
        Me.lblParametar3.Tag = "16"
        Me.lblParametar3.Text = "Parametar 3"
        Me.lblParametar3.TextSize = New System.Drawing.Size(274, 19)
        '
        'lblParametar4
        '
        Me.lblParametar4.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.lblParametar4.AppearanceItemCaption.Options.UseFont = True
        Me.lblParametar4.Control = Me.txtParametar4
        Me.lblParametar4.Enabled = False
        Me.lblParametar4.Location = New System.Drawing.Point(140, 188)
        Me.lblParametar4.Name = "lblParametar4"
        Me.lblParametar4.Size = New System.Drawing.Size(536, 32)
        Me.lblParametar4.Tag = "17"
        Me.lblParametar4.Text = "Parametar 4"
        Me.lblParametar4.TextSize = New System.Drawing.Size(274, 19)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.btnJezikEdit
        Me.LayoutControlItem6.Location = New System.Drawing.Point(676, 28)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(32, 32)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(32, 32)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(32, 32)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.LayoutControlItem7.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem7.Control = Me.chkSnimanje
        Me.LayoutControlItem7.Location = New System.Drawing.Point(140, 220)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(0, 23)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(23, 23)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(568, 23)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.Tag = "75"
        Me.LayoutControlItem7.Text = "Snimanje promena prilikom zatvaranja"
        Me.LayoutControlItem7.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(274, 19)
        '
        'lblLokacija
        '
        Me.lblLokacija.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.lblLokacija.AppearanceItemCaption.Options.UseFont = True
        Me.lblLokacija.Control = Me.leLokacija
        Me.lblLokacija.CustomizationFormText = "Parametar 5"
        Me.lblLokacija.Location = New System.Drawing.Point(140, 60)
        Me.lblLokacija.Name = "lblLokacija"
        Me.lblLokacija.Size = New System.Drawing.Size(536, 32)
        Me.lblLokacija.Tag = "66"
        Me.lblLokacija.Text = "Lokacija radne stanice"
        Me.lblLokacija.TextSize = New System.Drawing.Size(274, 19)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(676, 60)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(32, 32)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(32, 32)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(32, 32)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgLokacijaBaze
        '
        Me.lcgLokacijaBaze.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.lcgLokacijaBaze.AppearanceGroup.Options.UseFont = True
        Me.lcgLokacijaBaze.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.lcPutanjaDoBaze})
        Me.lcgLokacijaBaze.Location = New System.Drawing.Point(140, 262)
        Me.lcgLokacijaBaze.Name = "lcgLokacijaBaze"
        Me.lcgLokacijaBaze.Size = New System.Drawing.Size(568, 117)
        Me.lcgLokacijaBaze.Tag = "106"
        Me.lcgLokacijaBaze.Text = "Lokacija baze"
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.tsBazaULokalu
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(544, 35)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'lcPutanjaDoBaze
        '
        Me.lcPutanjaDoBaze.Control = Me.txtPutanjaDoBaze
        Me.lcPutanjaDoBaze.Location = New System.Drawing.Point(0, 35)
        Me.lcPutanjaDoBaze.Name = "lcPutanjaDoBaze"
        Me.lcPutanjaDoBaze.Size = New System.Drawing.Size(544, 32)
        Me.lcPutanjaDoBaze.TextSize = New System.Drawing.Size(0, 0)
        Me.lcPutanjaDoBaze.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(140, 243)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 19)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 19)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(568, 19)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'frmPodesavanja
        '
        Me.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.BackwardDiagonal
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(876, 534)
        Me.Controls.Add(Me.LayoutPodesavanja)
        Me.Location = New System.Drawing.Point(0, 0)
        Me.LookAndFeel.TouchUIMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "frmPodesavanja"
        Me.Tag = "132"
        Me.Text = "Podesavanja"
        Me.Controls.SetChildIndex(Me.btnNovi, 0)
        Me.Controls.SetChildIndex(Me.btnSnimi, 0)
        Me.Controls.SetChildIndex(Me.btnStampa, 0)
        Me.Controls.SetChildIndex(Me.btnZatvori, 0)
        Me.Controls.SetChildIndex(Me.LayoutPodesavanja, 0)
        CType(Me.LayoutPodesavanja, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutPodesavanja.ResumeLayout(False)
        CType(Me.txtPutanjaDoBaze.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tsBazaULokalu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSnimanje.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtParametar4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtParametar3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtParametar2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtParametar1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkParam4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkParam3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkParam2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkParam1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.leJezik.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.leLokacija.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblJezik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblParametar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblParametar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblParametar3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblParametar4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblLokacija, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgLokacijaBaze, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcPutanjaDoBaze, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutPodesavanja As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents leJezik As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblJezik As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtParametar4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtParametar3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtParametar2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtParametar1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkParam4 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkParam3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkParam2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkParam1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblParametar1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblParametar2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblParametar3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblParametar4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnJezikEdit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkSnimanje As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblLokacija As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents leLokacija As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lcgLokacijaBaze As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents txtPutanjaDoBaze As DevExpress.XtraEditors.TextEdit
    Friend WithEvents tsBazaULokalu As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcPutanjaDoBaze As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
End Class
