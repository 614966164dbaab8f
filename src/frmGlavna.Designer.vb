Partial Class frmGlavna
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGlavna))
        Me.faVrstaForme = New DevExpress.XtraBars.FormAssistant()
        Me.rcRibon = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnOsnovnoMerenje = New DevExpress.XtraBars.BarButtonItem()
        Me.btnPrvoMerenje = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDrugoMerenje = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMerenjeSaTarom = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiUnosPodataka = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiOperateri = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiVagarPregled = New DevExpress.XtraBars.BarButtonItem()
        Me.PadajuciPregledMerenja = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.bbiPregledZaDan = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiPregledZaMesec = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiPregledZaGodinu = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiPregledStorniranih = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiPregledArhive = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiImeIPrezimeRadnika = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiPodesavanjeVaga = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiIzvestaji = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiOpcijePrograma = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiKomitenti = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiPrevoznici = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiRoba = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiServiseri = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiKorisnickoPodesavanje = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiSerijskiBroj = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiRezervnaKopija = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiPodesavanjeDispleja = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiRucnoOsnovno = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiRucnoPrvo = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiRucnoDrugo = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiRucnoSaTarom = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiPregledPoKomitentu = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiPregledPoRobi = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiPregledPoVrsti = New DevExpress.XtraBars.BarButtonItem()
        Me.bsiBrojOtvorenih = New DevExpress.XtraBars.BarStaticItem()
        Me.bbiPregledPoPrevozniku = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiPregledPoVagaru = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiArhiviranje = New DevExpress.XtraBars.BarButtonItem()
        Me.bsiVerzija = New DevExpress.XtraBars.BarStaticItem()
        Me.bbiHelp = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiVozaci = New DevExpress.XtraBars.BarButtonItem()
        Me.rpVagar = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.rpgMerenje = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rbpZavrsenaMerenja = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgKopija = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpSef = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.rpgMerenja = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rbpSifarnici = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgPodaciOKorisniku = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgPodesavanjeAdm = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpServiser = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.rpgOpcije = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgOpcijeKorisnika = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.RibbonPage2 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.dmKontroleVage = New DevExpress.XtraBars.Docking.DockManager(Me.components)
        Me.hideContainerRight = New DevExpress.XtraBars.Docking.AutoHideContainer()
        Me.dpVage = New DevExpress.XtraBars.Docking.DockPanel()
        Me.DockPanel1_Container = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.lcSveKontrole = New DevExpress.XtraLayout.LayoutControl()
        Me.lblStatusVaga2 = New System.Windows.Forms.Label()
        Me.lblStatusVaga1 = New System.Windows.Forms.Label()
        Me.chkKomunikacija = New DevExpress.XtraEditors.CheckEdit()
        Me.btnResetDva = New DevExpress.XtraEditors.SimpleButton()
        Me.btnTaraDva = New DevExpress.XtraEditors.SimpleButton()
        Me.btnNulaDva = New DevExpress.XtraEditors.SimpleButton()
        Me.lblTezinaVaga2 = New System.Windows.Forms.Label()
        Me.btnReset = New DevExpress.XtraEditors.SimpleButton()
        Me.btnTara = New DevExpress.XtraEditors.SimpleButton()
        Me.btnNula = New DevExpress.XtraEditors.SimpleButton()
        Me.lblTezina1 = New System.Windows.Forms.Label()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lcgVagaJedan = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lcgVaga2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.rcRibon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PadajuciPregledMerenja, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dmKontroleVage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.hideContainerRight.SuspendLayout()
        Me.dpVage.SuspendLayout()
        Me.DockPanel1_Container.SuspendLayout()
        CType(Me.lcSveKontrole, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcSveKontrole.SuspendLayout()
        CType(Me.chkKomunikacija.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgVagaJedan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgVaga2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'rcRibon
        '
        Me.rcRibon.AllowMdiChildButtons = False
        Me.rcRibon.AllowMinimizeRibbon = False
        Me.rcRibon.AllowTrimPageText = False
        Me.rcRibon.Enabled = False
        Me.rcRibon.ExpandCollapseItem.Id = 0
        Me.rcRibon.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.rcRibon.ExpandCollapseItem, Me.btnOsnovnoMerenje, Me.btnPrvoMerenje, Me.btnDrugoMerenje, Me.btnMerenjeSaTarom, Me.bbiUnosPodataka, Me.bbiOperateri, Me.bbiVagarPregled, Me.bbiImeIPrezimeRadnika, Me.bbiPodesavanjeVaga, Me.bbiIzvestaji, Me.bbiOpcijePrograma, Me.bbiKomitenti, Me.bbiPrevoznici, Me.bbiRoba, Me.bbiServiseri, Me.bbiKorisnickoPodesavanje, Me.bbiSerijskiBroj, Me.bbiRezervnaKopija, Me.bbiPodesavanjeDispleja, Me.bbiRucnoOsnovno, Me.bbiRucnoPrvo, Me.bbiRucnoDrugo, Me.bbiRucnoSaTarom, Me.bbiPregledPoKomitentu, Me.bbiPregledPoRobi, Me.bbiPregledPoVrsti, Me.bsiBrojOtvorenih, Me.bbiPregledPoPrevozniku, Me.bbiPregledZaDan, Me.bbiPregledZaMesec, Me.bbiPregledZaGodinu, Me.bbiPregledStorniranih, Me.bbiPregledPoVagaru, Me.bbiArhiviranje, Me.bbiPregledArhive, Me.bsiVerzija, Me.bbiHelp, Me.bbiVozaci})
        Me.rcRibon.Location = New System.Drawing.Point(0, 0)
        Me.rcRibon.MaxItemId = 1
        Me.rcRibon.Name = "rcRibon"
        Me.rcRibon.PageHeaderItemLinks.Add(Me.bsiVerzija)
        Me.rcRibon.PageHeaderItemLinks.Add(Me.bbiHelp)
        Me.rcRibon.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.rpVagar, Me.rpSef, Me.rpServiser})
        Me.rcRibon.RibbonCaptionAlignment = DevExpress.XtraBars.Ribbon.RibbonCaptionAlignment.Right
        Me.rcRibon.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.rcRibon.ShowDisplayOptionsMenuButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.rcRibon.ShowQatLocationSelector = False
        Me.rcRibon.ShowToolbarCustomizeItem = False
        Me.rcRibon.Size = New System.Drawing.Size(964, 146)
        Me.rcRibon.StatusBar = Me.RibbonStatusBar1
        Me.rcRibon.Toolbar.ShowCustomizeItem = False
        Me.rcRibon.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'btnOsnovnoMerenje
        '
        Me.btnOsnovnoMerenje.AllowDrawArrow = False
        Me.btnOsnovnoMerenje.AllowDrawArrowInMenu = False
        Me.btnOsnovnoMerenje.AllowRightClickInMenu = False
        Me.btnOsnovnoMerenje.Caption = "Osnovno merenje"
        Me.btnOsnovnoMerenje.DropDownEnabled = False
        Me.btnOsnovnoMerenje.Id = 1
        Me.btnOsnovnoMerenje.ImageOptions.Image = CType(resources.GetObject("btnOsnovnoMerenje.ImageOptions.Image"), System.Drawing.Image)
        Me.btnOsnovnoMerenje.ImageOptions.LargeImage = CType(resources.GetObject("btnOsnovnoMerenje.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnOsnovnoMerenje.ItemAppearance.Hovered.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.btnOsnovnoMerenje.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnOsnovnoMerenje.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnOsnovnoMerenje.ItemAppearance.Normal.Options.UseFont = True
        Me.btnOsnovnoMerenje.ItemAppearance.Pressed.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.btnOsnovnoMerenje.ItemAppearance.Pressed.Options.UseFont = True
        Me.btnOsnovnoMerenje.Name = "btnOsnovnoMerenje"
        Me.btnOsnovnoMerenje.Tag = "28"
        '
        'btnPrvoMerenje
        '
        Me.btnPrvoMerenje.AllowDrawArrow = False
        Me.btnPrvoMerenje.AllowDrawArrowInMenu = False
        Me.btnPrvoMerenje.AllowRightClickInMenu = False
        Me.btnPrvoMerenje.Caption = "Prvo merenje"
        Me.btnPrvoMerenje.DropDownEnabled = False
        Me.btnPrvoMerenje.Id = 2
        Me.btnPrvoMerenje.ImageOptions.Image = CType(resources.GetObject("btnPrvoMerenje.ImageOptions.Image"), System.Drawing.Image)
        Me.btnPrvoMerenje.ImageOptions.LargeImage = CType(resources.GetObject("btnPrvoMerenje.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnPrvoMerenje.ItemAppearance.Hovered.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.btnPrvoMerenje.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnPrvoMerenje.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnPrvoMerenje.ItemAppearance.Normal.Options.UseFont = True
        Me.btnPrvoMerenje.ItemAppearance.Pressed.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.btnPrvoMerenje.ItemAppearance.Pressed.Options.UseFont = True
        Me.btnPrvoMerenje.Name = "btnPrvoMerenje"
        Me.btnPrvoMerenje.Tag = "39"
        '
        'btnDrugoMerenje
        '
        Me.btnDrugoMerenje.AllowDrawArrow = False
        Me.btnDrugoMerenje.AllowDrawArrowInMenu = False
        Me.btnDrugoMerenje.AllowRightClickInMenu = False
        Me.btnDrugoMerenje.Caption = "Drugo merenje"
        Me.btnDrugoMerenje.DropDownEnabled = False
        Me.btnDrugoMerenje.Id = 3
        Me.btnDrugoMerenje.ImageOptions.Image = CType(resources.GetObject("btnDrugoMerenje.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDrugoMerenje.ImageOptions.LargeImage = CType(resources.GetObject("btnDrugoMerenje.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnDrugoMerenje.ItemAppearance.Hovered.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.btnDrugoMerenje.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnDrugoMerenje.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnDrugoMerenje.ItemAppearance.Normal.Options.UseFont = True
        Me.btnDrugoMerenje.ItemAppearance.Pressed.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.btnDrugoMerenje.ItemAppearance.Pressed.Options.UseFont = True
        Me.btnDrugoMerenje.Name = "btnDrugoMerenje"
        Me.btnDrugoMerenje.Tag = "49"
        '
        'btnMerenjeSaTarom
        '
        Me.btnMerenjeSaTarom.AllowDrawArrow = False
        Me.btnMerenjeSaTarom.AllowDrawArrowInMenu = False
        Me.btnMerenjeSaTarom.AllowRightClickInMenu = False
        Me.btnMerenjeSaTarom.Caption = "Merenje sa poznatom tarom"
        Me.btnMerenjeSaTarom.DropDownEnabled = False
        Me.btnMerenjeSaTarom.Id = 4
        Me.btnMerenjeSaTarom.ImageOptions.Image = CType(resources.GetObject("btnMerenjeSaTarom.ImageOptions.Image"), System.Drawing.Image)
        Me.btnMerenjeSaTarom.ImageOptions.LargeImage = CType(resources.GetObject("btnMerenjeSaTarom.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnMerenjeSaTarom.ItemAppearance.Hovered.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.btnMerenjeSaTarom.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnMerenjeSaTarom.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnMerenjeSaTarom.ItemAppearance.Normal.Options.UseFont = True
        Me.btnMerenjeSaTarom.ItemAppearance.Pressed.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.btnMerenjeSaTarom.ItemAppearance.Pressed.Options.UseFont = True
        Me.btnMerenjeSaTarom.Name = "btnMerenjeSaTarom"
        Me.btnMerenjeSaTarom.Tag = "50"
        '
        'bbiUnosPodataka
        '
        Me.bbiUnosPodataka.AllowDrawArrow = False
        Me.bbiUnosPodataka.AllowDrawArrowInMenu = False
        Me.bbiUnosPodataka.AllowRightClickInMenu = False
        Me.bbiUnosPodataka.Caption = "Matični podaci"
        Me.bbiUnosPodataka.CloseSubMenuOnClick = False
        Me.bbiUnosPodataka.Id = 7
        Me.bbiUnosPodataka.ImageOptions.Image = CType(resources.GetObject("bbiUnosPodataka.ImageOptions.Image"), System.Drawing.Image)
        Me.bbiUnosPodataka.ImageOptions.LargeImage = CType(resources.GetObject("bbiUnosPodataka.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.bbiUnosPodataka.ItemAppearance.Hovered.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.bbiUnosPodataka.ItemAppearance.Hovered.Options.UseFont = True
        Me.bbiUnosPodataka.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.bbiUnosPodataka.ItemAppearance.Normal.Options.UseFont = True
        Me.bbiUnosPodataka.ItemAppearance.Pressed.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.bbiUnosPodataka.ItemAppearance.Pressed.Options.UseFont = True
        Me.bbiUnosPodataka.Name = "bbiUnosPodataka"
        Me.bbiUnosPodataka.Tag = "61"
        '
        'bbiOperateri
        '
        Me.bbiOperateri.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.bbiOperateri.AllowDrawArrow = False
        Me.bbiOperateri.AllowDrawArrowInMenu = False
        Me.bbiOperateri.AllowRightClickInMenu = False
        Me.bbiOperateri.Caption = "Operateri"
        Me.bbiOperateri.CloseSubMenuOnClick = False
        Me.bbiOperateri.Id = 8
        Me.bbiOperateri.ImageOptions.Image = CType(resources.GetObject("bbiOperateri.ImageOptions.Image"), System.Drawing.Image)
        Me.bbiOperateri.ImageOptions.LargeImage = CType(resources.GetObject("bbiOperateri.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.bbiOperateri.ItemAppearance.Hovered.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.bbiOperateri.ItemAppearance.Hovered.Options.UseFont = True
        Me.bbiOperateri.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.bbiOperateri.ItemAppearance.Normal.Options.UseFont = True
        Me.bbiOperateri.ItemAppearance.Pressed.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.bbiOperateri.ItemAppearance.Pressed.Options.UseFont = True
        Me.bbiOperateri.Name = "bbiOperateri"
        Me.bbiOperateri.Tag = "62"
        '
        'bbiVagarPregled
        '
        Me.bbiVagarPregled.AllowRightClickInMenu = False
        Me.bbiVagarPregled.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.bbiVagarPregled.Caption = "Pregled merenja"
        Me.bbiVagarPregled.DropDownControl = Me.PadajuciPregledMerenja
        Me.bbiVagarPregled.Id = 12
        Me.bbiVagarPregled.ImageOptions.Image = CType(resources.GetObject("bbiVagarPregled.ImageOptions.Image"), System.Drawing.Image)
        Me.bbiVagarPregled.ImageOptions.LargeImage = CType(resources.GetObject("bbiVagarPregled.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.bbiVagarPregled.Name = "bbiVagarPregled"
        Me.bbiVagarPregled.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        Me.bbiVagarPregled.Tag = "52"
        '
        'PadajuciPregledMerenja
        '
        Me.PadajuciPregledMerenja.ItemLinks.Add(Me.bbiPregledZaDan)
        Me.PadajuciPregledMerenja.ItemLinks.Add(Me.bbiPregledZaMesec)
        Me.PadajuciPregledMerenja.ItemLinks.Add(Me.bbiPregledZaGodinu)
        Me.PadajuciPregledMerenja.ItemLinks.Add(Me.bbiPregledStorniranih)
        Me.PadajuciPregledMerenja.ItemLinks.Add(Me.bbiPregledArhive)
        Me.PadajuciPregledMerenja.Name = "PadajuciPregledMerenja"
        Me.PadajuciPregledMerenja.Ribbon = Me.rcRibon
        '
        'bbiPregledZaDan
        '
        Me.bbiPregledZaDan.Caption = "Pregled merenja za tekući dan"
        Me.bbiPregledZaDan.Id = 43
        Me.bbiPregledZaDan.ImageOptions.Image = CType(resources.GetObject("bbiPregledZaDan.ImageOptions.Image"), System.Drawing.Image)
        Me.bbiPregledZaDan.ImageOptions.LargeImage = CType(resources.GetObject("bbiPregledZaDan.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.bbiPregledZaDan.Name = "bbiPregledZaDan"
        Me.bbiPregledZaDan.Tag = "190"
        '
        'bbiPregledZaMesec
        '
        Me.bbiPregledZaMesec.Caption = "Pregled merenja za tekući mesec"
        Me.bbiPregledZaMesec.Id = 44
        Me.bbiPregledZaMesec.ImageOptions.Image = CType(resources.GetObject("bbiPregledZaMesec.ImageOptions.Image"), System.Drawing.Image)
        Me.bbiPregledZaMesec.ImageOptions.LargeImage = CType(resources.GetObject("bbiPregledZaMesec.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.bbiPregledZaMesec.Name = "bbiPregledZaMesec"
        Me.bbiPregledZaMesec.Tag = "191"
        '
        'bbiPregledZaGodinu
        '
        Me.bbiPregledZaGodinu.Caption = "Pregeld merenja za tekuću godinu"
        Me.bbiPregledZaGodinu.Id = 45
        Me.bbiPregledZaGodinu.ImageOptions.Image = CType(resources.GetObject("bbiPregledZaGodinu.ImageOptions.Image"), System.Drawing.Image)
        Me.bbiPregledZaGodinu.ImageOptions.LargeImage = CType(resources.GetObject("bbiPregledZaGodinu.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.bbiPregledZaGodinu.Name = "bbiPregledZaGodinu"
        Me.bbiPregledZaGodinu.Tag = "192"
        '
        'bbiPregledStorniranih
        '
        Me.bbiPregledStorniranih.Caption = "Pregled storniranih merenja"
        Me.bbiPregledStorniranih.Id = 46
        Me.bbiPregledStorniranih.ImageOptions.Image = CType(resources.GetObject("bbiPregledStorniranih.ImageOptions.Image"), System.Drawing.Image)
        Me.bbiPregledStorniranih.ImageOptions.LargeImage = CType(resources.GetObject("bbiPregledStorniranih.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.bbiPregledStorniranih.Name = "bbiPregledStorniranih"
        Me.bbiPregledStorniranih.Tag = "189"
        '
        'bbiPregledArhive
        '
        Me.bbiPregledArhive.Caption = "Pregled arhiviranih merenja"
        Me.bbiPregledArhive.Id = 49
        Me.bbiPregledArhive.ImageOptions.Image = CType(resources.GetObject("bbiPregledArhive.ImageOptions.Image"), System.Drawing.Image)
        Me.bbiPregledArhive.ImageOptions.LargeImage = CType(resources.GetObject("bbiPregledArhive.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.bbiPregledArhive.Name = "bbiPregledArhive"
        Me.bbiPregledArhive.Tag = "193"
        '
        'bbiImeIPrezimeRadnika
        '
        Me.bbiImeIPrezimeRadnika.AllowDrawArrow = False
        Me.bbiImeIPrezimeRadnika.AllowDrawArrowInMenu = False
        Me.bbiImeIPrezimeRadnika.AllowRightClickInMenu = False
        Me.bbiImeIPrezimeRadnika.Caption = "Ime i prezime radnika"
        Me.bbiImeIPrezimeRadnika.CloseSubMenuOnClick = False
        Me.bbiImeIPrezimeRadnika.DropDownEnabled = False
        Me.bbiImeIPrezimeRadnika.Id = 13
        Me.bbiImeIPrezimeRadnika.ImageOptions.Image = CType(resources.GetObject("bbiImeIPrezimeRadnika.ImageOptions.Image"), System.Drawing.Image)
        Me.bbiImeIPrezimeRadnika.ImageOptions.LargeImage = CType(resources.GetObject("bbiImeIPrezimeRadnika.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.bbiImeIPrezimeRadnika.Name = "bbiImeIPrezimeRadnika"
        '
        'bbiPodesavanjeVaga
        '
        Me.bbiPodesavanjeVaga.AllowDrawArrow = False
        Me.bbiPodesavanjeVaga.AllowDrawArrowInMenu = False
        Me.bbiPodesavanjeVaga.AllowRightClickInMenu = False
        Me.bbiPodesavanjeVaga.Caption = "Podešavanje vaga"
        Me.bbiPodesavanjeVaga.CloseSubMenuOnClick = False
        Me.bbiPodesavanjeVaga.DropDownEnabled = False
        Me.bbiPodesavanjeVaga.Id = 14
        Me.bbiPodesavanjeVaga.ImageOptions.Image = CType(resources.GetObject("bbiPodesavanjeVaga.ImageOptions.Image"), System.Drawing.Image)
        Me.bbiPodesavanjeVaga.ImageOptions.LargeImage = CType(resources.GetObject("bbiPodesavanjeVaga.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.bbiPodesavanjeVaga.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.bbiPodesavanjeVaga.ItemAppearance.Normal.Options.UseFont = True
        Me.bbiPodesavanjeVaga.Name = "bbiPodesavanjeVaga"
        Me.bbiPodesavanjeVaga.Tag = "65"
        '
        'bbiIzvestaji
        '
        Me.bbiIzvestaji.AllowDrawArrow = False
        Me.bbiIzvestaji.AllowDrawArrowInMenu = False
        Me.bbiIzvestaji.AllowRightClickInMenu = False
        Me.bbiIzvestaji.Caption = "Podešavanje izveštaja"
        Me.bbiIzvestaji.CloseSubMenuOnClick = False
        Me.bbiIzvestaji.DropDownEnabled = False
        Me.bbiIzvestaji.Id = 15
        Me.bbiIzvestaji.ImageOptions.Image = CType(resources.GetObject("bbiIzvestaji.ImageOptions.Image"), System.Drawing.Image)
        Me.bbiIzvestaji.ImageOptions.LargeImage = CType(resources.GetObject("bbiIzvestaji.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.bbiIzvestaji.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.bbiIzvestaji.ItemAppearance.Normal.Options.UseFont = True
        Me.bbiIzvestaji.Name = "bbiIzvestaji"
        Me.bbiIzvestaji.Tag = "67"
        '
        'bbiOpcijePrograma
        '
        Me.bbiOpcijePrograma.AllowDrawArrow = False
        Me.bbiOpcijePrograma.AllowDrawArrowInMenu = False
        Me.bbiOpcijePrograma.AllowRightClickInMenu = False
        Me.bbiOpcijePrograma.Caption = "Podešavanje programa"
        Me.bbiOpcijePrograma.DropDownEnabled = False
        Me.bbiOpcijePrograma.Id = 16
        Me.bbiOpcijePrograma.ImageOptions.Image = CType(resources.GetObject("bbiOpcijePrograma.ImageOptions.Image"), System.Drawing.Image)
        Me.bbiOpcijePrograma.ImageOptions.LargeImage = CType(resources.GetObject("bbiOpcijePrograma.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.bbiOpcijePrograma.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.bbiOpcijePrograma.ItemAppearance.Normal.Options.UseFont = True
        Me.bbiOpcijePrograma.Name = "bbiOpcijePrograma"
        Me.bbiOpcijePrograma.Tag = "64"
        '
        'bbiKomitenti
        '
        Me.bbiKomitenti.AllowDrawArrow = False
        Me.bbiKomitenti.AllowDrawArrowInMenu = False
        Me.bbiKomitenti.AllowRightClickInMenu = False
        Me.bbiKomitenti.Caption = "Komitenti"
        Me.bbiKomitenti.DropDownEnabled = False
        Me.bbiKomitenti.Id = 18
        Me.bbiKomitenti.ImageOptions.Image = CType(resources.GetObject("bbiKomitenti.ImageOptions.Image"), System.Drawing.Image)
        Me.bbiKomitenti.ImageOptions.LargeImage = CType(resources.GetObject("bbiKomitenti.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.bbiKomitenti.ItemAppearance.Hovered.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.bbiKomitenti.ItemAppearance.Hovered.Options.UseFont = True
        Me.bbiKomitenti.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.bbiKomitenti.ItemAppearance.Normal.Options.UseFont = True
        Me.bbiKomitenti.ItemAppearance.Pressed.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.bbiKomitenti.ItemAppearance.Pressed.Options.UseFont = True
        Me.bbiKomitenti.Name = "bbiKomitenti"
        Me.bbiKomitenti.Tag = "58"
        '
        'bbiPrevoznici
        '
        Me.bbiPrevoznici.AllowDrawArrow = False
        Me.bbiPrevoznici.AllowDrawArrowInMenu = False
        Me.bbiPrevoznici.AllowRightClickInMenu = False
        Me.bbiPrevoznici.Caption = "Prevoznici"
        Me.bbiPrevoznici.CloseSubMenuOnClick = False
        Me.bbiPrevoznici.DropDownEnabled = False
        Me.bbiPrevoznici.Id = 19
        Me.bbiPrevoznici.ImageOptions.Image = CType(resources.GetObject("bbiPrevoznici.ImageOptions.Image"), System.Drawing.Image)
        Me.bbiPrevoznici.ImageOptions.LargeImage = CType(resources.GetObject("bbiPrevoznici.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.bbiPrevoznici.ItemAppearance.Hovered.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.bbiPrevoznici.ItemAppearance.Hovered.Options.UseFont = True
        Me.bbiPrevoznici.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.bbiPrevoznici.ItemAppearance.Normal.Options.UseFont = True
        Me.bbiPrevoznici.ItemAppearance.Pressed.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.bbiPrevoznici.ItemAppearance.Pressed.Options.UseFont = True
        Me.bbiPrevoznici.Name = "bbiPrevoznici"
        Me.bbiPrevoznici.Tag = "59"
        '
        'bbiRoba
        '
        Me.bbiRoba.AllowDrawArrow = False
        Me.bbiRoba.AllowDrawArrowInMenu = False
        Me.bbiRoba.AllowRightClickInMenu = False
        Me.bbiRoba.Caption = "Roba"
        Me.bbiRoba.CloseSubMenuOnClick = False
        Me.bbiRoba.DropDownEnabled = False
        Me.bbiRoba.Id = 20
        Me.bbiRoba.ImageOptions.Image = CType(resources.GetObject("bbiRoba.ImageOptions.Image"), System.Drawing.Image)
        Me.bbiRoba.ImageOptions.LargeImage = CType(resources.GetObject("bbiRoba.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.bbiRoba.ItemAppearance.Hovered.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.bbiRoba.ItemAppearance.Hovered.Options.UseFont = True
        Me.bbiRoba.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.bbiRoba.ItemAppearance.Normal.Options.UseFont = True
        Me.bbiRoba.ItemAppearance.Pressed.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.bbiRoba.ItemAppearance.Pressed.Options.UseFont = True
        Me.bbiRoba.Name = "bbiRoba"
        Me.bbiRoba.Tag = "60"
        '
        'bbiServiseri
        '
        Me.bbiServiseri.Caption = "Serviseri"
        Me.bbiServiseri.Id = 22
        Me.bbiServiseri.ImageOptions.Image = CType(resources.GetObject("bbiServiseri.ImageOptions.Image"), System.Drawing.Image)
        Me.bbiServiseri.ImageOptions.LargeImage = CType(resources.GetObject("bbiServiseri.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.bbiServiseri.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.bbiServiseri.ItemAppearance.Normal.Options.UseFont = True
        Me.bbiServiseri.Name = "bbiServiseri"
        Me.bbiServiseri.Tag = "63"
        '
        'bbiKorisnickoPodesavanje
        '
        Me.bbiKorisnickoPodesavanje.AllowDrawArrow = False
        Me.bbiKorisnickoPodesavanje.AllowDrawArrowInMenu = False
        Me.bbiKorisnickoPodesavanje.AllowRightClickInMenu = False
        Me.bbiKorisnickoPodesavanje.Caption = "Podešavanje programa"
        Me.bbiKorisnickoPodesavanje.CloseSubMenuOnClick = False
        Me.bbiKorisnickoPodesavanje.DropDownEnabled = False
        Me.bbiKorisnickoPodesavanje.Id = 23
        Me.bbiKorisnickoPodesavanje.ImageOptions.Image = CType(resources.GetObject("bbiKorisnickoPodesavanje.ImageOptions.Image"), System.Drawing.Image)
        Me.bbiKorisnickoPodesavanje.ImageOptions.LargeImage = CType(resources.GetObject("bbiKorisnickoPodesavanje.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.bbiKorisnickoPodesavanje.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.bbiKorisnickoPodesavanje.ItemAppearance.Normal.Options.UseFont = True
        Me.bbiKorisnickoPodesavanje.Name = "bbiKorisnickoPodesavanje"
        Me.bbiKorisnickoPodesavanje.Tag = "64"
        '
        'bbiSerijskiBroj
        '
        Me.bbiSerijskiBroj.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.bbiSerijskiBroj.AllowDrawArrow = False
        Me.bbiSerijskiBroj.AllowDrawArrowInMenu = False
        Me.bbiSerijskiBroj.AllowRightClickInMenu = False
        Me.bbiSerijskiBroj.Caption = "Vaga nije priključena"
        Me.bbiSerijskiBroj.CloseSubMenuOnClick = False
        Me.bbiSerijskiBroj.DropDownEnabled = False
        Me.bbiSerijskiBroj.Id = 25
        Me.bbiSerijskiBroj.ImageOptions.Image = CType(resources.GetObject("bbiSerijskiBroj.ImageOptions.Image"), System.Drawing.Image)
        Me.bbiSerijskiBroj.ImageOptions.LargeImage = CType(resources.GetObject("bbiSerijskiBroj.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.bbiSerijskiBroj.ItemAppearance.Normal.BackColor = System.Drawing.Color.Red
        Me.bbiSerijskiBroj.ItemAppearance.Normal.Options.UseBackColor = True
        Me.bbiSerijskiBroj.Name = "bbiSerijskiBroj"
        Me.bbiSerijskiBroj.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'bbiRezervnaKopija
        '
        Me.bbiRezervnaKopija.AllowDrawArrow = False
        Me.bbiRezervnaKopija.AllowDrawArrowInMenu = False
        Me.bbiRezervnaKopija.AllowRightClickInMenu = False
        Me.bbiRezervnaKopija.Caption = "Rezervna kopija"
        Me.bbiRezervnaKopija.CloseSubMenuOnClick = False
        Me.bbiRezervnaKopija.DropDownEnabled = False
        Me.bbiRezervnaKopija.Id = 26
        Me.bbiRezervnaKopija.ImageOptions.Image = CType(resources.GetObject("bbiRezervnaKopija.ImageOptions.Image"), System.Drawing.Image)
        Me.bbiRezervnaKopija.ImageOptions.LargeImage = CType(resources.GetObject("bbiRezervnaKopija.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.bbiRezervnaKopija.Name = "bbiRezervnaKopija"
        Me.bbiRezervnaKopija.Tag = "118"
        '
        'bbiPodesavanjeDispleja
        '
        Me.bbiPodesavanjeDispleja.AllowDrawArrow = False
        Me.bbiPodesavanjeDispleja.AllowDrawArrowInMenu = False
        Me.bbiPodesavanjeDispleja.AllowRightClickInMenu = False
        Me.bbiPodesavanjeDispleja.Caption = "Podešavanje displeja"
        Me.bbiPodesavanjeDispleja.CloseSubMenuOnClick = False
        Me.bbiPodesavanjeDispleja.DropDownEnabled = False
        Me.bbiPodesavanjeDispleja.Id = 27
        Me.bbiPodesavanjeDispleja.ImageOptions.Image = CType(resources.GetObject("bbiPodesavanjeDispleja.ImageOptions.Image"), System.Drawing.Image)
        Me.bbiPodesavanjeDispleja.ImageOptions.LargeImage = CType(resources.GetObject("bbiPodesavanjeDispleja.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.bbiPodesavanjeDispleja.ItemAppearance.Disabled.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.bbiPodesavanjeDispleja.ItemAppearance.Disabled.Options.UseFont = True
        Me.bbiPodesavanjeDispleja.ItemAppearance.Hovered.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.bbiPodesavanjeDispleja.ItemAppearance.Hovered.Options.UseFont = True
        Me.bbiPodesavanjeDispleja.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.bbiPodesavanjeDispleja.ItemAppearance.Normal.Options.UseFont = True
        Me.bbiPodesavanjeDispleja.ItemAppearance.Pressed.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.bbiPodesavanjeDispleja.ItemAppearance.Pressed.Options.UseFont = True
        Me.bbiPodesavanjeDispleja.Name = "bbiPodesavanjeDispleja"
        Me.bbiPodesavanjeDispleja.Tag = "68"
        '
        'bbiRucnoOsnovno
        '
        Me.bbiRucnoOsnovno.AllowDrawArrow = False
        Me.bbiRucnoOsnovno.AllowDrawArrowInMenu = False
        Me.bbiRucnoOsnovno.AllowRightClickInMenu = False
        Me.bbiRucnoOsnovno.Caption = "Osnovno merenje"
        Me.bbiRucnoOsnovno.CloseSubMenuOnClick = False
        Me.bbiRucnoOsnovno.DropDownEnabled = False
        Me.bbiRucnoOsnovno.Id = 34
        Me.bbiRucnoOsnovno.ImageOptions.Image = CType(resources.GetObject("bbiRucnoOsnovno.ImageOptions.Image"), System.Drawing.Image)
        Me.bbiRucnoOsnovno.ImageOptions.LargeImage = CType(resources.GetObject("bbiRucnoOsnovno.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.bbiRucnoOsnovno.Name = "bbiRucnoOsnovno"
        Me.bbiRucnoOsnovno.Tag = "28"
        '
        'bbiRucnoPrvo
        '
        Me.bbiRucnoPrvo.AllowDrawArrow = False
        Me.bbiRucnoPrvo.AllowDrawArrowInMenu = False
        Me.bbiRucnoPrvo.AllowRightClickInMenu = False
        Me.bbiRucnoPrvo.Caption = "Prvo merenje"
        Me.bbiRucnoPrvo.CloseSubMenuOnClick = False
        Me.bbiRucnoPrvo.DropDownEnabled = False
        Me.bbiRucnoPrvo.Id = 35
        Me.bbiRucnoPrvo.ImageOptions.Image = CType(resources.GetObject("bbiRucnoPrvo.ImageOptions.Image"), System.Drawing.Image)
        Me.bbiRucnoPrvo.ImageOptions.LargeImage = CType(resources.GetObject("bbiRucnoPrvo.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.bbiRucnoPrvo.Name = "bbiRucnoPrvo"
        Me.bbiRucnoPrvo.Tag = "39"
        '
        'bbiRucnoDrugo
        '
        Me.bbiRucnoDrugo.AllowDrawArrow = False
        Me.bbiRucnoDrugo.AllowDrawArrowInMenu = False
        Me.bbiRucnoDrugo.AllowRightClickInMenu = False
        Me.bbiRucnoDrugo.Caption = "Drugo merenje"
        Me.bbiRucnoDrugo.CloseSubMenuOnClick = False
        Me.bbiRucnoDrugo.DropDownEnabled = False
        Me.bbiRucnoDrugo.Id = 36
        Me.bbiRucnoDrugo.ImageOptions.Image = CType(resources.GetObject("bbiRucnoDrugo.ImageOptions.Image"), System.Drawing.Image)
        Me.bbiRucnoDrugo.ImageOptions.LargeImage = CType(resources.GetObject("bbiRucnoDrugo.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.bbiRucnoDrugo.Name = "bbiRucnoDrugo"
        Me.bbiRucnoDrugo.Tag = "49"
        '
        'bbiRucnoSaTarom
        '
        Me.bbiRucnoSaTarom.AllowDrawArrow = False
        Me.bbiRucnoSaTarom.AllowDrawArrowInMenu = False
        Me.bbiRucnoSaTarom.AllowRightClickInMenu = False
        Me.bbiRucnoSaTarom.Caption = "Merenje sa poznatom tarom"
        Me.bbiRucnoSaTarom.CloseSubMenuOnClick = False
        Me.bbiRucnoSaTarom.DropDownEnabled = False
        Me.bbiRucnoSaTarom.Id = 37
        Me.bbiRucnoSaTarom.ImageOptions.Image = CType(resources.GetObject("bbiRucnoSaTarom.ImageOptions.Image"), System.Drawing.Image)
        Me.bbiRucnoSaTarom.ImageOptions.LargeImage = CType(resources.GetObject("bbiRucnoSaTarom.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.bbiRucnoSaTarom.Name = "bbiRucnoSaTarom"
        Me.bbiRucnoSaTarom.Tag = "50"
        '
        'bbiPregledPoKomitentu
        '
        Me.bbiPregledPoKomitentu.AllowDrawArrow = False
        Me.bbiPregledPoKomitentu.AllowDrawArrowInMenu = False
        Me.bbiPregledPoKomitentu.AllowRightClickInMenu = False
        Me.bbiPregledPoKomitentu.Caption = "Pregled merenja po komitentu"
        Me.bbiPregledPoKomitentu.CloseSubMenuOnClick = False
        Me.bbiPregledPoKomitentu.Id = 28
        Me.bbiPregledPoKomitentu.ImageOptions.Image = CType(resources.GetObject("bbiPregledPoKomitentu.ImageOptions.Image"), System.Drawing.Image)
        Me.bbiPregledPoKomitentu.ImageOptions.LargeImage = CType(resources.GetObject("bbiPregledPoKomitentu.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.bbiPregledPoKomitentu.Name = "bbiPregledPoKomitentu"
        Me.bbiPregledPoKomitentu.Tag = "183"
        '
        'bbiPregledPoRobi
        '
        Me.bbiPregledPoRobi.AllowDrawArrow = False
        Me.bbiPregledPoRobi.AllowDrawArrowInMenu = False
        Me.bbiPregledPoRobi.AllowRightClickInMenu = False
        Me.bbiPregledPoRobi.Caption = "Pregled merenja po robi"
        Me.bbiPregledPoRobi.CloseSubMenuOnClick = False
        Me.bbiPregledPoRobi.DropDownEnabled = False
        Me.bbiPregledPoRobi.Id = 29
        Me.bbiPregledPoRobi.ImageOptions.Image = CType(resources.GetObject("bbiPregledPoRobi.ImageOptions.Image"), System.Drawing.Image)
        Me.bbiPregledPoRobi.ImageOptions.LargeImage = CType(resources.GetObject("bbiPregledPoRobi.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.bbiPregledPoRobi.Name = "bbiPregledPoRobi"
        Me.bbiPregledPoRobi.Tag = "184"
        '
        'bbiPregledPoVrsti
        '
        Me.bbiPregledPoVrsti.AllowDrawArrow = False
        Me.bbiPregledPoVrsti.AllowDrawArrowInMenu = False
        Me.bbiPregledPoVrsti.AllowRightClickInMenu = False
        Me.bbiPregledPoVrsti.Caption = "Pregled merenja po vrsti"
        Me.bbiPregledPoVrsti.CloseSubMenuOnClick = False
        Me.bbiPregledPoVrsti.Id = 30
        Me.bbiPregledPoVrsti.ImageOptions.Image = CType(resources.GetObject("bbiPregledPoVrsti.ImageOptions.Image"), System.Drawing.Image)
        Me.bbiPregledPoVrsti.ImageOptions.LargeImage = CType(resources.GetObject("bbiPregledPoVrsti.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.bbiPregledPoVrsti.Name = "bbiPregledPoVrsti"
        Me.bbiPregledPoVrsti.Tag = "186"
        '
        'bsiBrojOtvorenih
        '
        Me.bsiBrojOtvorenih.Id = 41
        Me.bsiBrojOtvorenih.Name = "bsiBrojOtvorenih"
        '
        'bbiPregledPoPrevozniku
        '
        Me.bbiPregledPoPrevozniku.Caption = "Pregled merenja po prevozniku"
        Me.bbiPregledPoPrevozniku.Id = 42
        Me.bbiPregledPoPrevozniku.ImageOptions.Image = CType(resources.GetObject("bbiPregledPoPrevozniku.ImageOptions.Image"), System.Drawing.Image)
        Me.bbiPregledPoPrevozniku.ImageOptions.LargeImage = CType(resources.GetObject("bbiPregledPoPrevozniku.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.bbiPregledPoPrevozniku.Name = "bbiPregledPoPrevozniku"
        Me.bbiPregledPoPrevozniku.Tag = "187"
        '
        'bbiPregledPoVagaru
        '
        Me.bbiPregledPoVagaru.Caption = "Pregled merenja po vagaru"
        Me.bbiPregledPoVagaru.Id = 47
        Me.bbiPregledPoVagaru.ImageOptions.Image = CType(resources.GetObject("bbiPregledPoVagaru.ImageOptions.Image"), System.Drawing.Image)
        Me.bbiPregledPoVagaru.ImageOptions.LargeImage = CType(resources.GetObject("bbiPregledPoVagaru.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.bbiPregledPoVagaru.Name = "bbiPregledPoVagaru"
        Me.bbiPregledPoVagaru.Tag = "188"
        '
        'bbiArhiviranje
        '
        Me.bbiArhiviranje.Caption = "Arhiviranje podataka"
        Me.bbiArhiviranje.Id = 48
        Me.bbiArhiviranje.ImageOptions.Image = CType(resources.GetObject("bbiArhiviranje.ImageOptions.Image"), System.Drawing.Image)
        Me.bbiArhiviranje.ImageOptions.LargeImage = CType(resources.GetObject("bbiArhiviranje.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.bbiArhiviranje.Name = "bbiArhiviranje"
        Me.bbiArhiviranje.Tag = "224"
        '
        'bsiVerzija
        '
        Me.bsiVerzija.AllowRightClickInMenu = False
        Me.bsiVerzija.Caption = "Verzija: 1.0.0.1"
        Me.bsiVerzija.Id = 52
        Me.bsiVerzija.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.bsiVerzija.ImageOptions.AllowStubGlyph = DevExpress.Utils.DefaultBoolean.[True]
        Me.bsiVerzija.Name = "bsiVerzija"
        Me.bsiVerzija.ShowItemShortcut = DevExpress.Utils.DefaultBoolean.[False]
        '
        'bbiHelp
        '
        Me.bbiHelp.Caption = "Help"
        Me.bbiHelp.Id = 54
        Me.bbiHelp.ImageOptions.Image = CType(resources.GetObject("bbiHelp.ImageOptions.Image"), System.Drawing.Image)
        Me.bbiHelp.ImageOptions.LargeImage = CType(resources.GetObject("bbiHelp.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.bbiHelp.Name = "bbiHelp"
        '
        'bbiVozaci
        '
        Me.bbiVozaci.AllowDrawArrow = False
        Me.bbiVozaci.AllowDrawArrowInMenu = False
        Me.bbiVozaci.AllowRightClickInMenu = False
        Me.bbiVozaci.Caption = "Vozači"
        Me.bbiVozaci.CloseSubMenuOnClick = False
        Me.bbiVozaci.DropDownEnabled = False
        Me.bbiVozaci.Id = 55
        Me.bbiVozaci.ImageOptions.Image = CType(resources.GetObject("bbiVozaci.ImageOptions.Image"), System.Drawing.Image)
        Me.bbiVozaci.ImageOptions.LargeImage = CType(resources.GetObject("bbiVozaci.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.bbiVozaci.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.bbiVozaci.ItemAppearance.Normal.Options.UseFont = True
        Me.bbiVozaci.Name = "bbiVozaci"
        Me.bbiVozaci.Tag = "226"
        '
        'rpVagar
        '
        Me.rpVagar.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rpgMerenje, Me.rbpZavrsenaMerenja, Me.rpgKopija})
        Me.rpVagar.Name = "rpVagar"
        Me.rpVagar.Tag = "24"
        Me.rpVagar.Text = "Vagar"
        '
        'rpgMerenje
        '
        Me.rpgMerenje.AllowTextClipping = False
        Me.rpgMerenje.ItemLinks.Add(Me.btnOsnovnoMerenje)
        Me.rpgMerenje.ItemLinks.Add(Me.btnPrvoMerenje)
        Me.rpgMerenje.ItemLinks.Add(Me.btnDrugoMerenje)
        Me.rpgMerenje.ItemLinks.Add(Me.btnMerenjeSaTarom)
        Me.rpgMerenje.ItemsLayout = DevExpress.XtraBars.Ribbon.RibbonPageGroupItemsLayout.OneRow
        Me.rpgMerenje.Name = "rpgMerenje"
        Me.rpgMerenje.ShowCaptionButton = False
        Me.rpgMerenje.State = DevExpress.XtraBars.Ribbon.RibbonPageGroupState.Expanded
        Me.rpgMerenje.Tag = "27"
        Me.rpgMerenje.Text = "Vrste merenja"
        '
        'rbpZavrsenaMerenja
        '
        Me.rbpZavrsenaMerenja.AllowTextClipping = False
        Me.rbpZavrsenaMerenja.ItemLinks.Add(Me.bbiVagarPregled)
        Me.rbpZavrsenaMerenja.ItemLinks.Add(Me.bbiPregledPoKomitentu, True)
        Me.rbpZavrsenaMerenja.ItemLinks.Add(Me.bbiPregledPoRobi)
        Me.rbpZavrsenaMerenja.ItemLinks.Add(Me.bbiPregledPoVrsti)
        Me.rbpZavrsenaMerenja.ItemLinks.Add(Me.bbiPregledPoPrevozniku)
        Me.rbpZavrsenaMerenja.ItemLinks.Add(Me.bbiPregledPoVagaru)
        Me.rbpZavrsenaMerenja.Name = "rbpZavrsenaMerenja"
        Me.rbpZavrsenaMerenja.ShowCaptionButton = False
        Me.rbpZavrsenaMerenja.State = DevExpress.XtraBars.Ribbon.RibbonPageGroupState.Expanded
        Me.rbpZavrsenaMerenja.Tag = "52"
        Me.rbpZavrsenaMerenja.Text = "Pregled završenih merenja"
        '
        'rpgKopija
        '
        Me.rpgKopija.AllowTextClipping = False
        Me.rpgKopija.ItemLinks.Add(Me.bbiRezervnaKopija)
        Me.rpgKopija.Name = "rpgKopija"
        Me.rpgKopija.ShowCaptionButton = False
        Me.rpgKopija.State = DevExpress.XtraBars.Ribbon.RibbonPageGroupState.Expanded
        '
        'rpSef
        '
        Me.rpSef.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rpgMerenja, Me.rbpSifarnici, Me.rpgPodaciOKorisniku, Me.rpgPodesavanjeAdm})
        Me.rpSef.Name = "rpSef"
        Me.rpSef.Tag = "25"
        Me.rpSef.Text = "Administrator"
        '
        'rpgMerenja
        '
        Me.rpgMerenja.AllowTextClipping = False
        Me.rpgMerenja.ItemLinks.Add(Me.bbiRucnoOsnovno)
        Me.rpgMerenja.ItemLinks.Add(Me.bbiRucnoPrvo)
        Me.rpgMerenja.ItemLinks.Add(Me.bbiRucnoDrugo)
        Me.rpgMerenja.ItemLinks.Add(Me.bbiRucnoSaTarom)
        Me.rpgMerenja.Name = "rpgMerenja"
        Me.rpgMerenja.ShowCaptionButton = False
        Me.rpgMerenja.State = DevExpress.XtraBars.Ribbon.RibbonPageGroupState.Expanded
        Me.rpgMerenja.Tag = "53"
        Me.rpgMerenja.Text = "Ručno merenje"
        '
        'rbpSifarnici
        '
        Me.rbpSifarnici.AllowTextClipping = False
        Me.rbpSifarnici.ItemLinks.Add(Me.bbiKomitenti, True)
        Me.rbpSifarnici.ItemLinks.Add(Me.bbiPrevoznici)
        Me.rbpSifarnici.ItemLinks.Add(Me.bbiRoba)
        Me.rbpSifarnici.ItemLinks.Add(Me.bbiVozaci)
        Me.rbpSifarnici.Name = "rbpSifarnici"
        Me.rbpSifarnici.ShowCaptionButton = False
        Me.rbpSifarnici.State = DevExpress.XtraBars.Ribbon.RibbonPageGroupState.Expanded
        Me.rbpSifarnici.Tag = "54"
        Me.rbpSifarnici.Text = "Šifarnici"
        '
        'rpgPodaciOKorisniku
        '
        Me.rpgPodaciOKorisniku.AllowTextClipping = False
        Me.rpgPodaciOKorisniku.ItemLinks.Add(Me.bbiUnosPodataka)
        Me.rpgPodaciOKorisniku.ItemLinks.Add(Me.bbiOperateri)
        Me.rpgPodaciOKorisniku.Name = "rpgPodaciOKorisniku"
        Me.rpgPodaciOKorisniku.ShowCaptionButton = False
        Me.rpgPodaciOKorisniku.State = DevExpress.XtraBars.Ribbon.RibbonPageGroupState.Expanded
        Me.rpgPodaciOKorisniku.Tag = "55"
        Me.rpgPodaciOKorisniku.Text = "Podaci o korisniku programa"
        '
        'rpgPodesavanjeAdm
        '
        Me.rpgPodesavanjeAdm.AllowTextClipping = False
        Me.rpgPodesavanjeAdm.ItemLinks.Add(Me.bbiKorisnickoPodesavanje)
        Me.rpgPodesavanjeAdm.ItemLinks.Add(Me.bbiArhiviranje)
        Me.rpgPodesavanjeAdm.Name = "rpgPodesavanjeAdm"
        Me.rpgPodesavanjeAdm.ShowCaptionButton = False
        Me.rpgPodesavanjeAdm.State = DevExpress.XtraBars.Ribbon.RibbonPageGroupState.Expanded
        Me.rpgPodesavanjeAdm.Tag = "132"
        Me.rpgPodesavanjeAdm.Text = "Podešavanja"
        '
        'rpServiser
        '
        Me.rpServiser.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rpgOpcije, Me.rpgOpcijeKorisnika})
        Me.rpServiser.Name = "rpServiser"
        Me.rpServiser.Tag = "26"
        Me.rpServiser.Text = "Serviser"
        '
        'rpgOpcije
        '
        Me.rpgOpcije.AllowTextClipping = False
        Me.rpgOpcije.ItemLinks.Add(Me.bbiServiseri)
        Me.rpgOpcije.ItemLinks.Add(Me.bbiOpcijePrograma)
        Me.rpgOpcije.Name = "rpgOpcije"
        Me.rpgOpcije.ShowCaptionButton = False
        Me.rpgOpcije.State = DevExpress.XtraBars.Ribbon.RibbonPageGroupState.Expanded
        '
        'rpgOpcijeKorisnika
        '
        Me.rpgOpcijeKorisnika.AllowTextClipping = False
        Me.rpgOpcijeKorisnika.ItemLinks.Add(Me.bbiPodesavanjeVaga)
        Me.rpgOpcijeKorisnika.ItemLinks.Add(Me.bbiPodesavanjeDispleja)
        Me.rpgOpcijeKorisnika.Name = "rpgOpcijeKorisnika"
        Me.rpgOpcijeKorisnika.ShowCaptionButton = False
        Me.rpgOpcijeKorisnika.State = DevExpress.XtraBars.Ribbon.RibbonPageGroupState.Expanded
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.bbiImeIPrezimeRadnika)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.bbiSerijskiBroj)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.bsiBrojOtvorenih)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 545)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.rcRibon
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(964, 21)
        '
        'RibbonPage2
        '
        Me.RibbonPage2.Name = "RibbonPage2"
        Me.RibbonPage2.Text = "RibbonPage2"
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2016 Colorful"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarButtonItem1.AllowDrawArrow = False
        Me.BarButtonItem1.AllowDrawArrowInMenu = False
        Me.BarButtonItem1.AllowRightClickInMenu = False
        Me.BarButtonItem1.Caption = "Operateri"
        Me.BarButtonItem1.CloseSubMenuOnClick = False
        Me.BarButtonItem1.Id = 8
        Me.BarButtonItem1.ImageOptions.Image = CType(resources.GetObject("BarButtonItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem1.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem1.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem1.ItemAppearance.Hovered.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.BarButtonItem1.ItemAppearance.Hovered.Options.UseFont = True
        Me.BarButtonItem1.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.BarButtonItem1.ItemAppearance.Normal.Options.UseFont = True
        Me.BarButtonItem1.ItemAppearance.Pressed.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.BarButtonItem1.ItemAppearance.Pressed.Options.UseFont = True
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarButtonItem2.AllowDrawArrow = False
        Me.BarButtonItem2.AllowDrawArrowInMenu = False
        Me.BarButtonItem2.AllowRightClickInMenu = False
        Me.BarButtonItem2.Caption = "Operateri"
        Me.BarButtonItem2.CloseSubMenuOnClick = False
        Me.BarButtonItem2.Id = 8
        Me.BarButtonItem2.ImageOptions.Image = CType(resources.GetObject("BarButtonItem2.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem2.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem2.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem2.ItemAppearance.Hovered.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.BarButtonItem2.ItemAppearance.Hovered.Options.UseFont = True
        Me.BarButtonItem2.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.BarButtonItem2.ItemAppearance.Normal.Options.UseFont = True
        Me.BarButtonItem2.ItemAppearance.Pressed.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.BarButtonItem2.ItemAppearance.Pressed.Options.UseFont = True
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarButtonItem3.AllowDrawArrow = False
        Me.BarButtonItem3.AllowDrawArrowInMenu = False
        Me.BarButtonItem3.AllowRightClickInMenu = False
        Me.BarButtonItem3.Caption = "Operateri"
        Me.BarButtonItem3.CloseSubMenuOnClick = False
        Me.BarButtonItem3.Id = 8
        Me.BarButtonItem3.ImageOptions.Image = CType(resources.GetObject("BarButtonItem3.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem3.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem3.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem3.ItemAppearance.Hovered.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.BarButtonItem3.ItemAppearance.Hovered.Options.UseFont = True
        Me.BarButtonItem3.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.BarButtonItem3.ItemAppearance.Normal.Options.UseFont = True
        Me.BarButtonItem3.ItemAppearance.Pressed.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.BarButtonItem3.ItemAppearance.Pressed.Options.UseFont = True
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.AllowDrawArrow = False
        Me.BarButtonItem4.AllowDrawArrowInMenu = False
        Me.BarButtonItem4.AllowRightClickInMenu = False
        Me.BarButtonItem4.Caption = "Podešavanje programa"
        Me.BarButtonItem4.DropDownEnabled = False
        Me.BarButtonItem4.Id = 16
        Me.BarButtonItem4.ImageOptions.Image = CType(resources.GetObject("BarButtonItem4.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem4.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem4.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem4.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.BarButtonItem4.ItemAppearance.Normal.Options.UseFont = True
        Me.BarButtonItem4.Name = "BarButtonItem4"
        Me.BarButtonItem4.Tag = "64"
        '
        'dmKontroleVage
        '
        Me.dmKontroleVage.AllowGlyphSkinning = True
        Me.dmKontroleVage.AutoHideContainers.AddRange(New DevExpress.XtraBars.Docking.AutoHideContainer() {Me.hideContainerRight})
        Me.dmKontroleVage.AutoHideSpeed = 1000
        Me.dmKontroleVage.DockingOptions.CloseActiveTabOnly = False
        Me.dmKontroleVage.DockingOptions.FloatOnDblClick = False
        Me.dmKontroleVage.DockingOptions.ShowCloseButton = False
        Me.dmKontroleVage.DockingOptions.ShowMaximizeButton = False
        Me.dmKontroleVage.DockModeVS2005FadeSpeed = 1
        Me.dmKontroleVage.Form = Me
        Me.dmKontroleVage.TopZIndexControls.AddRange(New String() {"DevExpress.XtraBars.BarDockControl", "DevExpress.XtraBars.StandaloneBarDockControl", "System.Windows.Forms.StatusBar", "System.Windows.Forms.MenuStrip", "System.Windows.Forms.StatusStrip", "DevExpress.XtraBars.Ribbon.RibbonStatusBar", "DevExpress.XtraBars.Ribbon.RibbonControl", "DevExpress.XtraBars.Navigation.OfficeNavigationBar", "DevExpress.XtraBars.Navigation.TileNavPane", "DevExpress.XtraBars.TabFormControl"})
        Me.dmKontroleVage.ValidateDockPanelOnDeactivate = False
        Me.dmKontroleVage.ValidateFloatFormChildrenOnDeactivate = False
        Me.dmKontroleVage.ValidateFormChildrenOnDeactivate = False
        '
        'hideContainerRight
        '
        Me.hideContainerRight.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.hideContainerRight.Controls.Add(Me.dpVage)
        Me.hideContainerRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.hideContainerRight.Location = New System.Drawing.Point(940, 146)
        Me.hideContainerRight.Name = "hideContainerRight"
        Me.hideContainerRight.Size = New System.Drawing.Size(24, 399)
        '
        'dpVage
        '
        Me.dpVage.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.dpVage.Appearance.Options.UseBackColor = True
        Me.dpVage.Controls.Add(Me.DockPanel1_Container)
        Me.dpVage.Dock = DevExpress.XtraBars.Docking.DockingStyle.Right
        Me.dpVage.ID = New System.Guid("0976f286-b430-4dae-8a6c-56b6f09bc58a")
        Me.dpVage.ImageOptions.AllowCustomHeaderButtonsGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.dpVage.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.dpVage.Location = New System.Drawing.Point(0, 0)
        Me.dpVage.Name = "dpVage"
        Me.dpVage.Options.AllowDockAsTabbedDocument = False
        Me.dpVage.Options.AllowDockBottom = False
        Me.dpVage.Options.AllowDockFill = False
        Me.dpVage.Options.AllowDockLeft = False
        Me.dpVage.Options.AllowDockTop = False
        Me.dpVage.Options.FloatOnDblClick = False
        Me.dpVage.Options.ResizeDirection = DevExpress.XtraBars.Docking.Helpers.ResizeDirection.Default
        Me.dpVage.Options.ShowCloseButton = False
        Me.dpVage.Options.ShowMaximizeButton = False
        Me.dpVage.OriginalSize = New System.Drawing.Size(258, 200)
        Me.dpVage.SavedDock = DevExpress.XtraBars.Docking.DockingStyle.Right
        Me.dpVage.SavedIndex = 0
        Me.dpVage.Size = New System.Drawing.Size(258, 399)
        Me.dpVage.TabStop = False
        Me.dpVage.Tag = "220"
        Me.dpVage.Text = "Prikaz vaga"
        Me.dpVage.Visibility = DevExpress.XtraBars.Docking.DockVisibility.AutoHide
        '
        'DockPanel1_Container
        '
        Me.DockPanel1_Container.Controls.Add(Me.lcSveKontrole)
        Me.DockPanel1_Container.Location = New System.Drawing.Point(4, 38)
        Me.DockPanel1_Container.Name = "DockPanel1_Container"
        Me.DockPanel1_Container.Size = New System.Drawing.Size(250, 357)
        Me.DockPanel1_Container.TabIndex = 0
        '
        'lcSveKontrole
        '
        Me.lcSveKontrole.Controls.Add(Me.lblStatusVaga2)
        Me.lcSveKontrole.Controls.Add(Me.lblStatusVaga1)
        Me.lcSveKontrole.Controls.Add(Me.chkKomunikacija)
        Me.lcSveKontrole.Controls.Add(Me.btnResetDva)
        Me.lcSveKontrole.Controls.Add(Me.btnTaraDva)
        Me.lcSveKontrole.Controls.Add(Me.btnNulaDva)
        Me.lcSveKontrole.Controls.Add(Me.lblTezinaVaga2)
        Me.lcSveKontrole.Controls.Add(Me.btnReset)
        Me.lcSveKontrole.Controls.Add(Me.btnTara)
        Me.lcSveKontrole.Controls.Add(Me.btnNula)
        Me.lcSveKontrole.Controls.Add(Me.lblTezina1)
        Me.lcSveKontrole.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcSveKontrole.Location = New System.Drawing.Point(0, 0)
        Me.lcSveKontrole.Name = "lcSveKontrole"
        Me.lcSveKontrole.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(77, 233, 450, 400))
        Me.lcSveKontrole.Root = Me.LayoutControlGroup1
        Me.lcSveKontrole.Size = New System.Drawing.Size(250, 357)
        Me.lcSveKontrole.TabIndex = 0
        Me.lcSveKontrole.Text = "LayoutControl1"
        '
        'lblStatusVaga2
        '
        Me.lblStatusVaga2.BackColor = System.Drawing.Color.Gainsboro
        Me.lblStatusVaga2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblStatusVaga2.Location = New System.Drawing.Point(24, 299)
        Me.lblStatusVaga2.Name = "lblStatusVaga2"
        Me.lblStatusVaga2.Size = New System.Drawing.Size(185, 20)
        Me.lblStatusVaga2.TabIndex = 14
        Me.lblStatusVaga2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStatusVaga1
        '
        Me.lblStatusVaga1.BackColor = System.Drawing.Color.Gainsboro
        Me.lblStatusVaga1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblStatusVaga1.Location = New System.Drawing.Point(24, 123)
        Me.lblStatusVaga1.Name = "lblStatusVaga1"
        Me.lblStatusVaga1.Size = New System.Drawing.Size(185, 20)
        Me.lblStatusVaga1.TabIndex = 13
        Me.lblStatusVaga1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkKomunikacija
        '
        Me.chkKomunikacija.Location = New System.Drawing.Point(12, 359)
        Me.chkKomunikacija.MenuManager = Me.rcRibon
        Me.chkKomunikacija.Name = "chkKomunikacija"
        Me.chkKomunikacija.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkKomunikacija.Properties.Appearance.Options.UseFont = True
        Me.chkKomunikacija.Properties.Caption = "Komunikacija"
        Me.chkKomunikacija.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.chkKomunikacija.Size = New System.Drawing.Size(209, 19)
        Me.chkKomunikacija.StyleController = Me.lcSveKontrole
        Me.chkKomunikacija.TabIndex = 12
        Me.chkKomunikacija.TabStop = False
        Me.chkKomunikacija.Tag = "221"
        '
        'btnResetDva
        '
        Me.btnResetDva.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnResetDva.Appearance.Options.UseFont = True
        Me.btnResetDva.ImageOptions.Image = CType(resources.GetObject("btnResetDva.ImageOptions.Image"), System.Drawing.Image)
        Me.btnResetDva.Location = New System.Drawing.Point(147, 273)
        Me.btnResetDva.Name = "btnResetDva"
        Me.btnResetDva.Size = New System.Drawing.Size(62, 22)
        Me.btnResetDva.StyleController = Me.lcSveKontrole
        Me.btnResetDva.TabIndex = 11
        Me.btnResetDva.Tag = "64"
        Me.btnResetDva.Text = "Reset"
        '
        'btnTaraDva
        '
        Me.btnTaraDva.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnTaraDva.Appearance.Options.UseFont = True
        Me.btnTaraDva.ImageOptions.Image = CType(resources.GetObject("btnTaraDva.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTaraDva.Location = New System.Drawing.Point(89, 273)
        Me.btnTaraDva.Name = "btnTaraDva"
        Me.btnTaraDva.Size = New System.Drawing.Size(54, 22)
        Me.btnTaraDva.StyleController = Me.lcSveKontrole
        Me.btnTaraDva.TabIndex = 10
        Me.btnTaraDva.Tag = "63"
        Me.btnTaraDva.Text = "Tara"
        '
        'btnNulaDva
        '
        Me.btnNulaDva.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnNulaDva.Appearance.Options.UseFont = True
        Me.btnNulaDva.ImageOptions.Image = CType(resources.GetObject("btnNulaDva.ImageOptions.Image"), System.Drawing.Image)
        Me.btnNulaDva.Location = New System.Drawing.Point(24, 273)
        Me.btnNulaDva.Name = "btnNulaDva"
        Me.btnNulaDva.Size = New System.Drawing.Size(61, 22)
        Me.btnNulaDva.StyleController = Me.lcSveKontrole
        Me.btnNulaDva.TabIndex = 9
        Me.btnNulaDva.Tag = "62"
        Me.btnNulaDva.Text = "Nula"
        '
        'lblTezinaVaga2
        '
        Me.lblTezinaVaga2.BackColor = System.Drawing.Color.Black
        Me.lblTezinaVaga2.Font = New System.Drawing.Font("Tahoma", 20.0!, System.Drawing.FontStyle.Bold)
        Me.lblTezinaVaga2.ForeColor = System.Drawing.Color.Yellow
        Me.lblTezinaVaga2.Location = New System.Drawing.Point(24, 224)
        Me.lblTezinaVaga2.Name = "lblTezinaVaga2"
        Me.lblTezinaVaga2.Size = New System.Drawing.Size(185, 45)
        Me.lblTezinaVaga2.TabIndex = 8
        Me.lblTezinaVaga2.Text = "0"
        Me.lblTezinaVaga2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnReset
        '
        Me.btnReset.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnReset.Appearance.Options.UseFont = True
        Me.btnReset.ImageOptions.Image = CType(resources.GetObject("btnReset.ImageOptions.Image"), System.Drawing.Image)
        Me.btnReset.Location = New System.Drawing.Point(147, 97)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(62, 22)
        Me.btnReset.StyleController = Me.lcSveKontrole
        Me.btnReset.TabIndex = 7
        Me.btnReset.Tag = "64"
        Me.btnReset.Text = "Reset"
        '
        'btnTara
        '
        Me.btnTara.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnTara.Appearance.Options.UseFont = True
        Me.btnTara.ImageOptions.Image = CType(resources.GetObject("btnTara.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTara.Location = New System.Drawing.Point(88, 97)
        Me.btnTara.Name = "btnTara"
        Me.btnTara.Size = New System.Drawing.Size(55, 22)
        Me.btnTara.StyleController = Me.lcSveKontrole
        Me.btnTara.TabIndex = 6
        Me.btnTara.Tag = "63"
        Me.btnTara.Text = "Tara"
        '
        'btnNula
        '
        Me.btnNula.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnNula.Appearance.Options.UseFont = True
        Me.btnNula.ImageOptions.Image = CType(resources.GetObject("btnNula.ImageOptions.Image"), System.Drawing.Image)
        Me.btnNula.Location = New System.Drawing.Point(24, 97)
        Me.btnNula.Name = "btnNula"
        Me.btnNula.Size = New System.Drawing.Size(60, 22)
        Me.btnNula.StyleController = Me.lcSveKontrole
        Me.btnNula.TabIndex = 5
        Me.btnNula.Tag = "62"
        Me.btnNula.Text = "Nula"
        '
        'lblTezina1
        '
        Me.lblTezina1.BackColor = System.Drawing.Color.Black
        Me.lblTezina1.Font = New System.Drawing.Font("Tahoma", 20.0!, System.Drawing.FontStyle.Bold)
        Me.lblTezina1.ForeColor = System.Drawing.Color.Lime
        Me.lblTezina1.Location = New System.Drawing.Point(24, 53)
        Me.lblTezina1.Name = "lblTezina1"
        Me.lblTezina1.Size = New System.Drawing.Size(185, 39)
        Me.lblTezina1.TabIndex = 4
        Me.lblTezina1.Text = "0"
        Me.lblTezina1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "Root"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.EmptySpaceItem4, Me.EmptySpaceItem5, Me.lcgVagaJedan, Me.EmptySpaceItem2, Me.lcgVaga2, Me.LayoutControlItem9})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(233, 390)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 147)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 24)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(213, 24)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(213, 10)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 323)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(213, 24)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgVagaJedan
        '
        Me.lcgVagaJedan.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lcgVagaJedan.AppearanceGroup.Options.UseFont = True
        Me.lcgVagaJedan.Enabled = False
        Me.lcgVagaJedan.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.SimpleSeparator1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem10})
        Me.lcgVagaJedan.Location = New System.Drawing.Point(0, 10)
        Me.lcgVagaJedan.Name = "lcgVagaJedan"
        Me.lcgVagaJedan.Size = New System.Drawing.Size(213, 137)
        Me.lcgVagaJedan.Tag = "218"
        Me.lcgVagaJedan.Text = "Vaga jedan"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.lblTezina1
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(0, 43)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(24, 43)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(189, 43)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 43)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(189, 1)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.btnNula
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 44)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(64, 26)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.btnTara
        Me.LayoutControlItem3.Location = New System.Drawing.Point(64, 44)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(59, 26)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.btnReset
        Me.LayoutControlItem4.Location = New System.Drawing.Point(123, 44)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(66, 26)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.lblStatusVaga1
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 70)
        Me.LayoutControlItem10.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(24, 24)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(189, 24)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 171)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(213, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgVaga2
        '
        Me.lcgVaga2.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lcgVaga2.AppearanceGroup.Options.UseFont = True
        Me.lcgVaga2.Enabled = False
        Me.lcgVaga2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem11})
        Me.lcgVaga2.Location = New System.Drawing.Point(0, 181)
        Me.lcgVaga2.Name = "lcgVaga2"
        Me.lcgVaga2.Size = New System.Drawing.Size(213, 142)
        Me.lcgVaga2.Tag = "219"
        Me.lcgVaga2.Text = "Vaga dva"
        Me.lcgVaga2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.lblTezinaVaga2
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(0, 49)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(24, 49)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(189, 49)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.btnNulaDva
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 49)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(65, 26)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.btnTaraDva
        Me.LayoutControlItem7.Location = New System.Drawing.Point(65, 49)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(58, 26)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.btnResetDva
        Me.LayoutControlItem8.Location = New System.Drawing.Point(123, 49)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(66, 26)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.lblStatusVaga2
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 75)
        Me.LayoutControlItem11.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(24, 24)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(189, 24)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.chkKomunikacija
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 347)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(213, 23)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'frmGlavna
        '
        Me.AllowFormGlass = DevExpress.Utils.DefaultBoolean.[False]
        Me.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Appearance.Options.UseForeColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(964, 566)
        Me.Controls.Add(Me.hideContainerRight)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.rcRibon)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "frmGlavna"
        Me.Opacity = 0.0R
        Me.Ribbon = Me.rcRibon
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.StatusBar = Me.RibbonStatusBar1
        Me.Tag = "126"
        Me.Text = "Braroza - program za merenje"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        CType(Me.rcRibon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PadajuciPregledMerenja, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dmKontroleVage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.hideContainerRight.ResumeLayout(False)
        Me.dpVage.ResumeLayout(False)
        Me.DockPanel1_Container.ResumeLayout(False)
        CType(Me.lcSveKontrole, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcSveKontrole.ResumeLayout(False)
        CType(Me.chkKomunikacija.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgVagaJedan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgVaga2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
