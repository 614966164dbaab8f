<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPodesavanjaKorisnika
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPodesavanjaKorisnika))
        Me.LayoutPodaci = New DevExpress.XtraLayout.LayoutControl()
        Me.chkAutomatskoPrikazivanje = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPrikazStampe = New DevExpress.XtraEditors.CheckEdit()
        Me.chkLogoLevo = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPraznoZaglavlje = New DevExpress.XtraEditors.CheckEdit()
        Me.chkTezinaUTonama = New DevExpress.XtraEditors.CheckEdit()
        Me.bePutanjaZaKopiju = New DevExpress.XtraEditors.ButtonEdit()
        Me.chkPonistavanjeBrojaZaNovuGodinu = New DevExpress.XtraEditors.CheckEdit()
        Me.chkRadSaAmbalazom = New DevExpress.XtraEditors.CheckEdit()
        Me.leOpcijeStampe = New DevExpress.XtraEditors.LookUpEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcRezervnaKopija = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblBrojStopBitova = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BehaviorManager1 = New DevExpress.Utils.Behaviors.BehaviorManager(Me.components)
        Me.leDefaultVaga = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblDefaultVaga = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutPodaci, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutPodaci.SuspendLayout()
        CType(Me.chkAutomatskoPrikazivanje.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrikazStampe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkLogoLevo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPraznoZaglavlje.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTezinaUTonama.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bePutanjaZaKopiju.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPonistavanjeBrojaZaNovuGodinu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkRadSaAmbalazom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.leOpcijeStampe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcRezervnaKopija, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblBrojStopBitova, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.leDefaultVaga.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDefaultVaga, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'LayoutPodaci
        '
        Me.LayoutPodaci.AllowCustomization = False
        Me.LayoutPodaci.Controls.Add(Me.leDefaultVaga)
        Me.LayoutPodaci.Controls.Add(Me.chkAutomatskoPrikazivanje)
        Me.LayoutPodaci.Controls.Add(Me.chkPrikazStampe)
        Me.LayoutPodaci.Controls.Add(Me.chkLogoLevo)
        Me.LayoutPodaci.Controls.Add(Me.chkPraznoZaglavlje)
        Me.LayoutPodaci.Controls.Add(Me.chkTezinaUTonama)
        Me.LayoutPodaci.Controls.Add(Me.bePutanjaZaKopiju)
        Me.LayoutPodaci.Controls.Add(Me.chkPonistavanjeBrojaZaNovuGodinu)
        Me.LayoutPodaci.Controls.Add(Me.chkRadSaAmbalazom)
        Me.LayoutPodaci.Controls.Add(Me.leOpcijeStampe)
        Me.LayoutPodaci.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutPodaci.Location = New System.Drawing.Point(0, 0)
        Me.LayoutPodaci.Name = "LayoutPodaci"
        Me.LayoutPodaci.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(804, 202, 450, 400)
        Me.LayoutPodaci.Root = Me.LayoutControlGroup1
        Me.LayoutPodaci.Size = New System.Drawing.Size(876, 483)
        Me.LayoutPodaci.TabIndex = 5
        Me.LayoutPodaci.Text = "LayoutControl1"
        '
        'chkAutomatskoPrikazivanje
        '
        Me.chkAutomatskoPrikazivanje.Location = New System.Drawing.Point(187, 102)
        Me.chkAutomatskoPrikazivanje.Name = "chkAutomatskoPrikazivanje"
        Me.chkAutomatskoPrikazivanje.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.chkAutomatskoPrikazivanje.Properties.Appearance.Options.UseFont = True
        Me.chkAutomatskoPrikazivanje.Properties.Caption = "Automatsko prikazivanje panela"
        Me.chkAutomatskoPrikazivanje.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.chkAutomatskoPrikazivanje.Size = New System.Drawing.Size(493, 25)
        Me.chkAutomatskoPrikazivanje.StyleController = Me.LayoutPodaci
        Me.chkAutomatskoPrikazivanje.TabIndex = 2
        Me.chkAutomatskoPrikazivanje.Tag = "211"
        '
        'chkPrikazStampe
        '
        Me.chkPrikazStampe.EnterMoveNextControl = True
        Me.chkPrikazStampe.Location = New System.Drawing.Point(187, 275)
        Me.chkPrikazStampe.Name = "chkPrikazStampe"
        Me.chkPrikazStampe.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.chkPrikazStampe.Properties.Appearance.Options.UseFont = True
        Me.chkPrikazStampe.Properties.Caption = "Prikaži izveštaj pre štampanja"
        Me.chkPrikazStampe.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.chkPrikazStampe.Size = New System.Drawing.Size(493, 25)
        Me.chkPrikazStampe.StyleController = Me.LayoutPodaci
        Me.chkPrikazStampe.TabIndex = 7
        Me.chkPrikazStampe.Tag = "214"
        '
        'chkLogoLevo
        '
        Me.chkLogoLevo.EnterMoveNextControl = True
        Me.chkLogoLevo.Location = New System.Drawing.Point(187, 246)
        Me.chkLogoLevo.Name = "chkLogoLevo"
        Me.chkLogoLevo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.chkLogoLevo.Properties.Appearance.Options.UseFont = True
        Me.chkLogoLevo.Properties.Caption = "Pozicioniraj logo na levoj strani izveštaja"
        Me.chkLogoLevo.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.chkLogoLevo.Size = New System.Drawing.Size(493, 25)
        Me.chkLogoLevo.StyleController = Me.LayoutPodaci
        Me.chkLogoLevo.TabIndex = 6
        Me.chkLogoLevo.Tag = "213"
        '
        'chkPraznoZaglavlje
        '
        Me.chkPraznoZaglavlje.EnterMoveNextControl = True
        Me.chkPraznoZaglavlje.Location = New System.Drawing.Point(187, 188)
        Me.chkPraznoZaglavlje.Name = "chkPraznoZaglavlje"
        Me.chkPraznoZaglavlje.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.chkPraznoZaglavlje.Properties.Appearance.Options.UseFont = True
        Me.chkPraznoZaglavlje.Properties.Caption = "Prazno zaglavlje na izveštajima"
        Me.chkPraznoZaglavlje.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.chkPraznoZaglavlje.Size = New System.Drawing.Size(493, 25)
        Me.chkPraznoZaglavlje.StyleController = Me.LayoutPodaci
        Me.chkPraznoZaglavlje.TabIndex = 4
        Me.chkPraznoZaglavlje.Tag = "212"
        '
        'chkTezinaUTonama
        '
        Me.chkTezinaUTonama.EnterMoveNextControl = True
        Me.chkTezinaUTonama.Location = New System.Drawing.Point(187, 217)
        Me.chkTezinaUTonama.Name = "chkTezinaUTonama"
        Me.chkTezinaUTonama.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.chkTezinaUTonama.Properties.Appearance.Options.UseFont = True
        Me.chkTezinaUTonama.Properties.Caption = "Prikaz težine na izveštajima u tonama"
        Me.chkTezinaUTonama.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.chkTezinaUTonama.Size = New System.Drawing.Size(493, 25)
        Me.chkTezinaUTonama.StyleController = Me.LayoutPodaci
        Me.chkTezinaUTonama.TabIndex = 5
        Me.chkTezinaUTonama.Tag = "142"
        '
        'bePutanjaZaKopiju
        '
        Me.BehaviorManager1.SetBehaviors(Me.bePutanjaZaKopiju, New DevExpress.Utils.Behaviors.Behavior() {DevExpress.Utils.Behaviors.Common.OpenFolderBehavior.Create(GetType(DevExpress.XtraEditors.Behaviors.OpenFolderBehaviorSourceForButtonEdit), True, CType(1, DevExpress.Utils.Behaviors.Common.FileIconSize), Nothing, Nothing, CType(2, DevExpress.Utils.Behaviors.Common.CompletionMode), Nothing, DevExpress.Utils.CommonDialogs.FolderBrowserStyle.Default)})
        Me.bePutanjaZaKopiju.EnterMoveNextControl = True
        Me.bePutanjaZaKopiju.Location = New System.Drawing.Point(386, 131)
        Me.bePutanjaZaKopiju.Name = "bePutanjaZaKopiju"
        Me.bePutanjaZaKopiju.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.bePutanjaZaKopiju.Properties.Appearance.Options.UseFont = True
        Me.bePutanjaZaKopiju.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.bePutanjaZaKopiju.Size = New System.Drawing.Size(294, 28)
        Me.bePutanjaZaKopiju.StyleController = Me.LayoutPodaci
        Me.bePutanjaZaKopiju.TabIndex = 3
        '
        'chkPonistavanjeBrojaZaNovuGodinu
        '
        Me.chkPonistavanjeBrojaZaNovuGodinu.EnterMoveNextControl = True
        Me.chkPonistavanjeBrojaZaNovuGodinu.Location = New System.Drawing.Point(187, 73)
        Me.chkPonistavanjeBrojaZaNovuGodinu.Name = "chkPonistavanjeBrojaZaNovuGodinu"
        Me.chkPonistavanjeBrojaZaNovuGodinu.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.chkPonistavanjeBrojaZaNovuGodinu.Properties.Appearance.Options.UseFont = True
        Me.chkPonistavanjeBrojaZaNovuGodinu.Properties.Caption = "Poništiti broj merenja za novu godinu"
        Me.chkPonistavanjeBrojaZaNovuGodinu.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.chkPonistavanjeBrojaZaNovuGodinu.Size = New System.Drawing.Size(493, 25)
        Me.chkPonistavanjeBrojaZaNovuGodinu.StyleController = Me.LayoutPodaci
        Me.chkPonistavanjeBrojaZaNovuGodinu.TabIndex = 1
        Me.chkPonistavanjeBrojaZaNovuGodinu.Tag = "109"
        '
        'chkRadSaAmbalazom
        '
        Me.chkRadSaAmbalazom.EnterMoveNextControl = True
        Me.chkRadSaAmbalazom.Location = New System.Drawing.Point(187, 44)
        Me.chkRadSaAmbalazom.Name = "chkRadSaAmbalazom"
        Me.chkRadSaAmbalazom.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.chkRadSaAmbalazom.Properties.Appearance.Options.UseFont = True
        Me.chkRadSaAmbalazom.Properties.Caption = "Rad sa ambalažom"
        Me.chkRadSaAmbalazom.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.chkRadSaAmbalazom.Size = New System.Drawing.Size(493, 25)
        Me.chkRadSaAmbalazom.StyleController = Me.LayoutPodaci
        Me.chkRadSaAmbalazom.TabIndex = 0
        Me.chkRadSaAmbalazom.Tag = "108"
        '
        'leOpcijeStampe
        '
        Me.leOpcijeStampe.EditValue = "0"
        Me.leOpcijeStampe.EnterMoveNextControl = True
        Me.leOpcijeStampe.Location = New System.Drawing.Point(386, 304)
        Me.leOpcijeStampe.Name = "leOpcijeStampe"
        Me.leOpcijeStampe.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.leOpcijeStampe.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.leOpcijeStampe.Properties.Appearance.Options.UseFont = True
        Me.leOpcijeStampe.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.leOpcijeStampe.Properties.AppearanceDropDown.Options.UseFont = True
        Me.leOpcijeStampe.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.leOpcijeStampe.Properties.DropDownRows = 6
        Me.leOpcijeStampe.Properties.NullText = ""
        Me.leOpcijeStampe.Properties.SearchMode = CType(1, DevExpress.XtraEditors.Controls.SearchMode)
        Me.leOpcijeStampe.Properties.ShowFooter = False
        Me.leOpcijeStampe.Properties.ShowHeader = False
        Me.leOpcijeStampe.Size = New System.Drawing.Size(294, 28)
        Me.leOpcijeStampe.StyleController = Me.LayoutPodaci
        Me.leOpcijeStampe.TabIndex = 8
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "Root"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.EmptySpaceItem5, Me.LayoutControlItem4, Me.LayoutControlItem1, Me.lcRezervnaKopija, Me.EmptySpaceItem6, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.lblBrojStopBitova, Me.LayoutControlItem7, Me.lblDefaultVaga})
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
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(175, 463)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(672, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(184, 463)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(175, 0)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(497, 32)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(175, 356)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(497, 107)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.chkRadSaAmbalazom
        Me.LayoutControlItem4.Location = New System.Drawing.Point(175, 32)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(497, 29)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.chkPonistavanjeBrojaZaNovuGodinu
        Me.LayoutControlItem1.Location = New System.Drawing.Point(175, 61)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(497, 29)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'lcRezervnaKopija
        '
        Me.lcRezervnaKopija.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.lcRezervnaKopija.AppearanceItemCaption.Options.UseFont = True
        Me.lcRezervnaKopija.Control = Me.bePutanjaZaKopiju
        Me.lcRezervnaKopija.Location = New System.Drawing.Point(175, 119)
        Me.lcRezervnaKopija.Name = "lcRezervnaKopija"
        Me.lcRezervnaKopija.Size = New System.Drawing.Size(497, 32)
        Me.lcRezervnaKopija.Tag = "110"
        Me.lcRezervnaKopija.Text = "Putanja za rezervnu kopiju"
        Me.lcRezervnaKopija.TextSize = New System.Drawing.Size(196, 21)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(175, 151)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(497, 25)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.chkTezinaUTonama
        Me.LayoutControlItem2.Location = New System.Drawing.Point(175, 205)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(497, 29)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.chkPraznoZaglavlje
        Me.LayoutControlItem3.Location = New System.Drawing.Point(175, 176)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(497, 29)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.chkLogoLevo
        Me.LayoutControlItem5.Location = New System.Drawing.Point(175, 234)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(497, 29)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.chkPrikazStampe
        Me.LayoutControlItem6.Location = New System.Drawing.Point(175, 263)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(497, 29)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'lblBrojStopBitova
        '
        Me.lblBrojStopBitova.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.lblBrojStopBitova.AppearanceItemCaption.Options.UseFont = True
        Me.lblBrojStopBitova.Control = Me.leOpcijeStampe
        Me.lblBrojStopBitova.CustomizationFormText = "Broj stop-bitova"
        Me.lblBrojStopBitova.Location = New System.Drawing.Point(175, 292)
        Me.lblBrojStopBitova.MaxSize = New System.Drawing.Size(0, 32)
        Me.lblBrojStopBitova.MinSize = New System.Drawing.Size(170, 32)
        Me.lblBrojStopBitova.Name = "lblBrojStopBitova"
        Me.lblBrojStopBitova.Size = New System.Drawing.Size(497, 32)
        Me.lblBrojStopBitova.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lblBrojStopBitova.Tag = "215"
        Me.lblBrojStopBitova.Text = "Opcije štampe protokola"
        Me.lblBrojStopBitova.TextSize = New System.Drawing.Size(196, 19)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.chkAutomatskoPrikazivanje
        Me.LayoutControlItem7.Location = New System.Drawing.Point(175, 90)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(497, 29)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'leDefaultVaga
        '
        Me.leDefaultVaga.EnterMoveNextControl = True
        Me.leDefaultVaga.Location = New System.Drawing.Point(386, 336)
        Me.leDefaultVaga.Name = "leDefaultVaga"
        Me.leDefaultVaga.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.leDefaultVaga.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.leDefaultVaga.Properties.Appearance.Options.UseFont = True
        Me.leDefaultVaga.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.leDefaultVaga.Properties.AppearanceDropDown.Options.UseFont = True
        Me.leDefaultVaga.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.leDefaultVaga.Properties.DropDownRows = 3
        Me.leDefaultVaga.Properties.NullText = "Nije izabrana vaga"
        Me.leDefaultVaga.Properties.NullValuePrompt = "Nije izabrana vaga"
        Me.leDefaultVaga.Properties.PopupFilterMode = CType(1, DevExpress.XtraEditors.PopupFilterMode)
        Me.leDefaultVaga.Properties.ShowFooter = False
        Me.leDefaultVaga.Properties.ShowHeader = False
        Me.leDefaultVaga.Size = New System.Drawing.Size(294, 28)
        Me.leDefaultVaga.StyleController = Me.LayoutPodaci
        Me.leDefaultVaga.TabIndex = 9
        '
        'lblDefaultVaga
        '
        Me.lblDefaultVaga.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.lblDefaultVaga.AppearanceItemCaption.Options.UseFont = True
        Me.lblDefaultVaga.Control = Me.leDefaultVaga
        Me.lblDefaultVaga.Location = New System.Drawing.Point(175, 324)
        Me.lblDefaultVaga.Name = "lblDefaultVaga"
        Me.lblDefaultVaga.Size = New System.Drawing.Size(497, 32)
        Me.lblDefaultVaga.Text = "Podrazumevana vaga"
        Me.lblDefaultVaga.TextSize = New System.Drawing.Size(196, 19)
        '
        'frmPodesavanjaKorisnika
        '
        Me.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.BackwardDiagonal
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(876, 534)
        Me.Controls.Add(Me.LayoutPodaci)
        Me.Location = New System.Drawing.Point(0, 0)
        Me.LookAndFeel.TouchUIMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "frmPodesavanjaKorisnika"
        Me.Tag = "132"
        Me.Text = "Podešavanja"
        Me.Controls.SetChildIndex(Me.btnSnimi, 0)
        Me.Controls.SetChildIndex(Me.btnStampa, 0)
        Me.Controls.SetChildIndex(Me.btnZatvori, 0)
        Me.Controls.SetChildIndex(Me.btnNovi, 0)
        Me.Controls.SetChildIndex(Me.LayoutPodaci, 0)
        CType(Me.LayoutPodaci, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutPodaci.ResumeLayout(False)
        CType(Me.chkAutomatskoPrikazivanje.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrikazStampe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkLogoLevo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPraznoZaglavlje.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTezinaUTonama.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bePutanjaZaKopiju.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPonistavanjeBrojaZaNovuGodinu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkRadSaAmbalazom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.leOpcijeStampe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcRezervnaKopija, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblBrojStopBitova, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.leDefaultVaga.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDefaultVaga, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutPodaci As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents chkRadSaAmbalazom As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkPonistavanjeBrojaZaNovuGodinu As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bePutanjaZaKopiju As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents BehaviorManager1 As DevExpress.Utils.Behaviors.BehaviorManager
    Friend WithEvents lcRezervnaKopija As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkTezinaUTonama As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkPraznoZaglavlje As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkPrikazStampe As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkLogoLevo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents leOpcijeStampe As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblBrojStopBitova As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkAutomatskoPrikazivanje As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents leDefaultVaga As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblDefaultVaga As DevExpress.XtraLayout.LayoutControlItem
End Class
