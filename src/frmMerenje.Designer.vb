Partial Class frmMerenje
    Inherits Braroza.frmOsnovna

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMerenje))
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.leIzborVozaca = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPrezimeIIme = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLKBroj = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBrojVozila = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnNovaRoba = New DevExpress.XtraEditors.SimpleButton()
        Me.btnNoviPrevnoznik = New DevExpress.XtraEditors.SimpleButton()
        Me.btnNoviKomitent = New DevExpress.XtraEditors.SimpleButton()
        Me.txtNazivIOpseg = New DevExpress.XtraEditors.TextEdit()
        Me.btnReset = New DevExpress.XtraEditors.SimpleButton()
        Me.btnTara = New DevExpress.XtraEditors.SimpleButton()
        Me.btnNula = New DevExpress.XtraEditors.SimpleButton()
        Me.leIzborVozila = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtNapomenaPrvoMerenje = New DevExpress.XtraEditors.TextEdit()
        Me.txtPrvoMerenjeMasa = New DevExpress.XtraEditors.TextEdit()
        Me.txtDatumIVreme = New DevExpress.XtraEditors.TextEdit()
        Me.txtVozac = New DevExpress.XtraEditors.TextEdit()
        Me.lblPrvoMerenje = New DevExpress.XtraEditors.LabelControl()
        Me.txtBrojMerenja = New DevExpress.XtraEditors.TextEdit()
        Me.lblPodaciOMerenju = New DevExpress.XtraEditors.LabelControl()
        Me.txtIzmereno = New DevExpress.XtraEditors.TextEdit()
        Me.leTipMerenja = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblVaga = New System.Windows.Forms.Label()
        Me.txtParametar3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtParametar2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtParametar1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtTezinaAmbalaze = New DevExpress.XtraEditors.TextEdit()
        Me.txtPoznataTara = New DevExpress.XtraEditors.TextEdit()
        Me.txtParametar4 = New DevExpress.XtraEditors.TextEdit()
        Me.txtLKBroj = New DevExpress.XtraEditors.TextEdit()
        Me.txtImeIPrezime = New DevExpress.XtraEditors.TextEdit()
        Me.lblNaslovForme = New System.Windows.Forms.Label()
        Me.lePrevoznik = New DevExpress.XtraEditors.LookUpEdit()
        Me.leRoba = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtNapomena = New DevExpress.XtraEditors.MemoEdit()
        Me.txtBrojVozila = New DevExpress.XtraEditors.TextEdit()
        Me.leKomitent = New DevExpress.XtraEditors.LookUpEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem14 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem28 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcImeIPrezimeVozaca = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcLKBroj = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcRegistracija = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcKomitent = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcRoba = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcPrevoznik = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcParametar4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcPoznataTara = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcTezinaAmbalaze = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcParametar1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcParametar2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcParametar3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lcTipMerenja = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleSeparator2 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.lcBrojMerenja = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcNapomena = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleSeparator3 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lcPrvoMerenjeNaslov = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcVozacPrvoMerenje = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcDatumIVremePrvoMerenje = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcPrvoMerenjeMasa = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcNapomenaPrvoMerenje = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lcIzborVozila = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lcgKontroleVage = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcNazivIOpseg = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tmrOsvezavanje = New System.Windows.Forms.Timer(Me.components)
        Me.BehaviorManager1 = New DevExpress.Utils.Behaviors.BehaviorManager(Me.components)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.leIzborVozaca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNazivIOpseg.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.leIzborVozila.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNapomenaPrvoMerenje.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPrvoMerenjeMasa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDatumIVreme.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVozac.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBrojMerenja.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIzmereno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.leTipMerenja.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtParametar3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtParametar2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtParametar1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTezinaAmbalaze.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPoznataTara.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtParametar4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLKBroj.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImeIPrezime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lePrevoznik.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.leRoba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNapomena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBrojVozila.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.leKomitent.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcImeIPrezimeVozaca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcLKBroj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcRegistracija, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcKomitent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcRoba, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcPrevoznik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcParametar4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcPoznataTara, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcTezinaAmbalaze, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcParametar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcParametar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcParametar3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcTipMerenja, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBrojMerenja, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcNapomena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcPrvoMerenjeNaslov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcVozacPrvoMerenje, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcDatumIVremePrvoMerenje, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcPrvoMerenjeMasa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcNapomenaPrvoMerenje, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcIzborVozila, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgKontroleVage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcNazivIOpseg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnSnimi
        '
        Me.btnSnimi.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.btnSnimi.Appearance.Options.UseFont = True
        Me.btnSnimi.ImageOptions.Image = CType(resources.GetObject("btnSnimi.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSnimi.Location = New System.Drawing.Point(9, 570)
        Me.btnSnimi.LookAndFeel.SkinName = "Pumpkin"
        Me.btnSnimi.LookAndFeel.UseDefaultLookAndFeel = False
        '
        'btnStampa
        '
        Me.btnStampa.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.btnStampa.Appearance.Options.UseFont = True
        Me.btnStampa.ImageOptions.Image = CType(resources.GetObject("btnStampa.ImageOptions.Image"), System.Drawing.Image)
        Me.btnStampa.Location = New System.Drawing.Point(155, 570)
        Me.btnStampa.LookAndFeel.SkinName = "Pumpkin"
        Me.btnStampa.LookAndFeel.UseDefaultLookAndFeel = False
        '
        'btnZatvori
        '
        Me.btnZatvori.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.btnZatvori.Appearance.Options.UseFont = True
        Me.btnZatvori.ImageOptions.Image = CType(resources.GetObject("btnZatvori.ImageOptions.Image"), System.Drawing.Image)
        Me.btnZatvori.Location = New System.Drawing.Point(876, 570)
        Me.btnZatvori.LookAndFeel.SkinName = "Pumpkin"
        Me.btnZatvori.LookAndFeel.UseDefaultLookAndFeel = False
        '
        'btnNovi
        '
        Me.btnNovi.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.btnNovi.Appearance.Options.UseFont = True
        Me.btnNovi.ImageOptions.Image = CType(resources.GetObject("btnNovi.ImageOptions.Image"), System.Drawing.Image)
        Me.btnNovi.Location = New System.Drawing.Point(301, 570)
        Me.btnNovi.LookAndFeel.SkinName = "Pumpkin"
        Me.btnNovi.LookAndFeel.UseDefaultLookAndFeel = False
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AllowCustomization = False
        Me.LayoutControl1.Controls.Add(Me.leIzborVozaca)
        Me.LayoutControl1.Controls.Add(Me.btnNovaRoba)
        Me.LayoutControl1.Controls.Add(Me.btnNoviPrevnoznik)
        Me.LayoutControl1.Controls.Add(Me.btnNoviKomitent)
        Me.LayoutControl1.Controls.Add(Me.txtNazivIOpseg)
        Me.LayoutControl1.Controls.Add(Me.btnReset)
        Me.LayoutControl1.Controls.Add(Me.btnTara)
        Me.LayoutControl1.Controls.Add(Me.btnNula)
        Me.LayoutControl1.Controls.Add(Me.leIzborVozila)
        Me.LayoutControl1.Controls.Add(Me.txtNapomenaPrvoMerenje)
        Me.LayoutControl1.Controls.Add(Me.txtPrvoMerenjeMasa)
        Me.LayoutControl1.Controls.Add(Me.txtDatumIVreme)
        Me.LayoutControl1.Controls.Add(Me.txtVozac)
        Me.LayoutControl1.Controls.Add(Me.lblPrvoMerenje)
        Me.LayoutControl1.Controls.Add(Me.txtBrojMerenja)
        Me.LayoutControl1.Controls.Add(Me.lblPodaciOMerenju)
        Me.LayoutControl1.Controls.Add(Me.txtIzmereno)
        Me.LayoutControl1.Controls.Add(Me.leTipMerenja)
        Me.LayoutControl1.Controls.Add(Me.lblVaga)
        Me.LayoutControl1.Controls.Add(Me.txtParametar3)
        Me.LayoutControl1.Controls.Add(Me.txtParametar2)
        Me.LayoutControl1.Controls.Add(Me.txtParametar1)
        Me.LayoutControl1.Controls.Add(Me.txtTezinaAmbalaze)
        Me.LayoutControl1.Controls.Add(Me.txtPoznataTara)
        Me.LayoutControl1.Controls.Add(Me.txtParametar4)
        Me.LayoutControl1.Controls.Add(Me.txtLKBroj)
        Me.LayoutControl1.Controls.Add(Me.txtImeIPrezime)
        Me.LayoutControl1.Controls.Add(Me.lblNaslovForme)
        Me.LayoutControl1.Controls.Add(Me.lePrevoznik)
        Me.LayoutControl1.Controls.Add(Me.leRoba)
        Me.LayoutControl1.Controls.Add(Me.txtNapomena)
        Me.LayoutControl1.Controls.Add(Me.txtBrojVozila)
        Me.LayoutControl1.Controls.Add(Me.leKomitent)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(102, 177, 363, 400))
        Me.LayoutControl1.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1024, 562)
        Me.LayoutControl1.TabIndex = 4
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'leIzborVozaca
        '
        Me.leIzborVozaca.EditValue = ""
        Me.leIzborVozaca.Location = New System.Drawing.Point(433, 71)
        Me.leIzborVozaca.Name = "leIzborVozaca"
        Me.leIzborVozaca.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.leIzborVozaca.Properties.Appearance.Options.UseFont = True
        Me.leIzborVozaca.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.leIzborVozaca.Properties.PopupView = Me.GridLookUpEdit1View
        Me.leIzborVozaca.Size = New System.Drawing.Size(50, 28)
        Me.leIzborVozaca.StyleController = Me.LayoutControl1
        Me.leIzborVozaca.TabIndex = 69
        '
        'GridLookUpEdit1View
        '
        Me.GridLookUpEdit1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colID, Me.colPrezimeIIme, Me.colLKBroj, Me.colBrojVozila})
        Me.GridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridLookUpEdit1View.Name = "GridLookUpEdit1View"
        Me.GridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridLookUpEdit1View.OptionsView.ShowAutoFilterRow = True
        Me.GridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        'colID
        '
        Me.colID.Caption = "ID"
        Me.colID.FieldName = "ID"
        Me.colID.Name = "colID"
        '
        'colPrezimeIIme
        '
        Me.colPrezimeIIme.Caption = "Prezime i ime"
        Me.colPrezimeIIme.FieldName = "PrezimeIIme"
        Me.colPrezimeIIme.Name = "colPrezimeIIme"
        Me.colPrezimeIIme.Visible = True
        Me.colPrezimeIIme.VisibleIndex = 0
        '
        'colLKBroj
        '
        Me.colLKBroj.Caption = "LK broj"
        Me.colLKBroj.FieldName = "LKBroj"
        Me.colLKBroj.Name = "colLKBroj"
        Me.colLKBroj.Visible = True
        Me.colLKBroj.VisibleIndex = 1
        '
        'colBrojVozila
        '
        Me.colBrojVozila.Caption = "Broj vozila"
        Me.colBrojVozila.FieldName = "BrojVozila"
        Me.colBrojVozila.Name = "colBrojVozila"
        Me.colBrojVozila.Visible = True
        Me.colBrojVozila.VisibleIndex = 2
        '
        'btnNovaRoba
        '
        Me.btnNovaRoba.ImageOptions.Image = CType(resources.GetObject("btnNovaRoba.ImageOptions.Image"), System.Drawing.Image)
        Me.btnNovaRoba.Location = New System.Drawing.Point(457, 263)
        Me.btnNovaRoba.Name = "btnNovaRoba"
        Me.btnNovaRoba.Size = New System.Drawing.Size(26, 28)
        Me.btnNovaRoba.StyleController = Me.LayoutControl1
        Me.btnNovaRoba.TabIndex = 68
        Me.btnNovaRoba.TabStop = False
        '
        'btnNoviPrevnoznik
        '
        Me.btnNoviPrevnoznik.ImageOptions.Image = CType(resources.GetObject("btnNoviPrevnoznik.ImageOptions.Image"), System.Drawing.Image)
        Me.btnNoviPrevnoznik.Location = New System.Drawing.Point(457, 231)
        Me.btnNoviPrevnoznik.Name = "btnNoviPrevnoznik"
        Me.btnNoviPrevnoznik.Size = New System.Drawing.Size(26, 28)
        Me.btnNoviPrevnoznik.StyleController = Me.LayoutControl1
        Me.btnNoviPrevnoznik.TabIndex = 67
        Me.btnNoviPrevnoznik.TabStop = False
        '
        'btnNoviKomitent
        '
        Me.btnNoviKomitent.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnNoviKomitent.ImageOptions.Image = CType(resources.GetObject("btnNoviKomitent.ImageOptions.Image"), System.Drawing.Image)
        Me.btnNoviKomitent.Location = New System.Drawing.Point(457, 199)
        Me.btnNoviKomitent.Name = "btnNoviKomitent"
        Me.btnNoviKomitent.Size = New System.Drawing.Size(26, 28)
        Me.btnNoviKomitent.StyleController = Me.LayoutControl1
        Me.btnNoviKomitent.TabIndex = 66
        Me.btnNoviKomitent.TabStop = False
        '
        'txtNazivIOpseg
        '
        Me.txtNazivIOpseg.Enabled = False
        Me.txtNazivIOpseg.EnterMoveNextControl = True
        Me.txtNazivIOpseg.Location = New System.Drawing.Point(546, 295)
        Me.txtNazivIOpseg.Name = "txtNazivIOpseg"
        Me.txtNazivIOpseg.Properties.AllowFocused = False
        Me.txtNazivIOpseg.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!, System.Drawing.FontStyle.Bold)
        Me.txtNazivIOpseg.Properties.Appearance.ForeColor = System.Drawing.Color.Maroon
        Me.txtNazivIOpseg.Properties.Appearance.Options.UseFont = True
        Me.txtNazivIOpseg.Properties.Appearance.Options.UseForeColor = True
        Me.txtNazivIOpseg.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNazivIOpseg.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtNazivIOpseg.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtNazivIOpseg.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtNazivIOpseg.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtNazivIOpseg.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtNazivIOpseg.Properties.ReadOnly = True
        Me.txtNazivIOpseg.Size = New System.Drawing.Size(417, 28)
        Me.txtNazivIOpseg.StyleController = Me.LayoutControl1
        Me.txtNazivIOpseg.TabIndex = 65
        Me.txtNazivIOpseg.TabStop = False
        '
        'btnReset
        '
        Me.btnReset.ImageOptions.Image = CType(resources.GetObject("btnReset.ImageOptions.Image"), System.Drawing.Image)
        Me.btnReset.Location = New System.Drawing.Point(685, 253)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(278, 38)
        Me.btnReset.StyleController = Me.LayoutControl1
        Me.btnReset.TabIndex = 64
        Me.btnReset.TabStop = False
        Me.btnReset.Tag = "97"
        Me.btnReset.Text = "Reset"
        '
        'btnTara
        '
        Me.btnTara.ImageOptions.Image = CType(resources.GetObject("btnTara.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTara.Location = New System.Drawing.Point(615, 253)
        Me.btnTara.Name = "btnTara"
        Me.btnTara.Size = New System.Drawing.Size(66, 38)
        Me.btnTara.StyleController = Me.LayoutControl1
        Me.btnTara.TabIndex = 63
        Me.btnTara.TabStop = False
        Me.btnTara.Tag = "96"
        Me.btnTara.Text = "Tara"
        '
        'btnNula
        '
        Me.btnNula.ImageOptions.Image = CType(resources.GetObject("btnNula.ImageOptions.Image"), System.Drawing.Image)
        Me.btnNula.Location = New System.Drawing.Point(546, 253)
        Me.btnNula.Name = "btnNula"
        Me.btnNula.Size = New System.Drawing.Size(65, 38)
        Me.btnNula.StyleController = Me.LayoutControl1
        Me.btnNula.TabIndex = 62
        Me.btnNula.TabStop = False
        Me.btnNula.Tag = "95"
        Me.btnNula.Text = "Nula"
        '
        'leIzborVozila
        '
        Me.leIzborVozila.EnterMoveNextControl = True
        Me.leIzborVozila.Location = New System.Drawing.Point(260, 135)
        Me.leIzborVozila.Name = "leIzborVozila"
        Me.leIzborVozila.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.leIzborVozila.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.leIzborVozila.Properties.Appearance.Options.UseFont = True
        Me.leIzborVozila.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 13.0!, System.Drawing.FontStyle.Bold)
        Me.leIzborVozila.Properties.AppearanceDropDown.Options.UseFont = True
        Me.leIzborVozila.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.leIzborVozila.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.leIzborVozila.Properties.NullText = ""
        Me.leIzborVozila.Properties.PopupFilterMode = DevExpress.XtraEditors.PopupFilterMode.StartsWith
        Me.leIzborVozila.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.leIzborVozila.Properties.ShowFooter = False
        Me.leIzborVozila.Properties.UseDropDownRowsAsMaxCount = True
        Me.leIzborVozila.Size = New System.Drawing.Size(223, 28)
        Me.leIzborVozila.StyleController = Me.LayoutControl1
        Me.leIzborVozila.TabIndex = 3
        Me.leIzborVozila.TabStop = False
        '
        'txtNapomenaPrvoMerenje
        '
        Me.txtNapomenaPrvoMerenje.Enabled = False
        Me.txtNapomenaPrvoMerenje.Location = New System.Drawing.Point(693, 603)
        Me.txtNapomenaPrvoMerenje.Name = "txtNapomenaPrvoMerenje"
        Me.txtNapomenaPrvoMerenje.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.txtNapomenaPrvoMerenje.Properties.Appearance.Options.UseFont = True
        Me.txtNapomenaPrvoMerenje.Size = New System.Drawing.Size(282, 28)
        Me.txtNapomenaPrvoMerenje.StyleController = Me.LayoutControl1
        Me.txtNapomenaPrvoMerenje.TabIndex = 61
        Me.txtNapomenaPrvoMerenje.TabStop = False
        '
        'txtPrvoMerenjeMasa
        '
        Me.txtPrvoMerenjeMasa.Enabled = False
        Me.txtPrvoMerenjeMasa.Location = New System.Drawing.Point(693, 571)
        Me.txtPrvoMerenjeMasa.Name = "txtPrvoMerenjeMasa"
        Me.txtPrvoMerenjeMasa.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.txtPrvoMerenjeMasa.Properties.Appearance.Options.UseFont = True
        Me.txtPrvoMerenjeMasa.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPrvoMerenjeMasa.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtPrvoMerenjeMasa.Size = New System.Drawing.Size(282, 28)
        Me.txtPrvoMerenjeMasa.StyleController = Me.LayoutControl1
        Me.txtPrvoMerenjeMasa.TabIndex = 60
        Me.txtPrvoMerenjeMasa.TabStop = False
        '
        'txtDatumIVreme
        '
        Me.txtDatumIVreme.Enabled = False
        Me.txtDatumIVreme.Location = New System.Drawing.Point(693, 539)
        Me.txtDatumIVreme.Name = "txtDatumIVreme"
        Me.txtDatumIVreme.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.txtDatumIVreme.Properties.Appearance.Options.UseFont = True
        Me.txtDatumIVreme.Properties.Appearance.Options.UseTextOptions = True
        Me.txtDatumIVreme.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtDatumIVreme.Size = New System.Drawing.Size(282, 28)
        Me.txtDatumIVreme.StyleController = Me.LayoutControl1
        Me.txtDatumIVreme.TabIndex = 59
        Me.txtDatumIVreme.TabStop = False
        '
        'txtVozac
        '
        Me.txtVozac.Enabled = False
        Me.txtVozac.Location = New System.Drawing.Point(693, 507)
        Me.txtVozac.Name = "txtVozac"
        Me.txtVozac.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.txtVozac.Properties.Appearance.Options.UseFont = True
        Me.txtVozac.Properties.Appearance.Options.UseTextOptions = True
        Me.txtVozac.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtVozac.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtVozac.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtVozac.Size = New System.Drawing.Size(282, 28)
        Me.txtVozac.StyleController = Me.LayoutControl1
        Me.txtVozac.TabIndex = 58
        Me.txtVozac.TabStop = False
        '
        'lblPrvoMerenje
        '
        Me.lblPrvoMerenje.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.lblPrvoMerenje.Appearance.Options.UseFont = True
        Me.lblPrvoMerenje.Appearance.Options.UseTextOptions = True
        Me.lblPrvoMerenje.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblPrvoMerenje.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPrvoMerenje.Location = New System.Drawing.Point(534, 470)
        Me.lblPrvoMerenje.Name = "lblPrvoMerenje"
        Me.lblPrvoMerenje.Size = New System.Drawing.Size(441, 23)
        Me.lblPrvoMerenje.StyleController = Me.LayoutControl1
        Me.lblPrvoMerenje.TabIndex = 57
        Me.lblPrvoMerenje.Tag = "101"
        Me.lblPrvoMerenje.Text = "Podaci o prvom merenju"
        '
        'txtBrojMerenja
        '
        Me.txtBrojMerenja.EditValue = ""
        Me.txtBrojMerenja.EnterMoveNextControl = True
        Me.txtBrojMerenja.Location = New System.Drawing.Point(693, 383)
        Me.txtBrojMerenja.Name = "txtBrojMerenja"
        Me.txtBrojMerenja.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtBrojMerenja.Properties.Appearance.Options.UseFont = True
        Me.txtBrojMerenja.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBrojMerenja.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtBrojMerenja.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.txtBrojMerenja.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtBrojMerenja.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtBrojMerenja.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtBrojMerenja.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtBrojMerenja.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtBrojMerenja.Properties.ReadOnly = True
        Me.txtBrojMerenja.Size = New System.Drawing.Size(282, 20)
        Me.txtBrojMerenja.StyleController = Me.LayoutControl1
        Me.txtBrojMerenja.TabIndex = 15
        Me.txtBrojMerenja.TabStop = False
        '
        'lblPodaciOMerenju
        '
        Me.lblPodaciOMerenju.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.lblPodaciOMerenju.Appearance.Options.UseFont = True
        Me.lblPodaciOMerenju.Appearance.Options.UseTextOptions = True
        Me.lblPodaciOMerenju.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblPodaciOMerenju.Enabled = False
        Me.lblPodaciOMerenju.Location = New System.Drawing.Point(534, 349)
        Me.lblPodaciOMerenju.Name = "lblPodaciOMerenju"
        Me.lblPodaciOMerenju.Size = New System.Drawing.Size(441, 28)
        Me.lblPodaciOMerenju.StyleController = Me.LayoutControl1
        Me.lblPodaciOMerenju.TabIndex = 56
        Me.lblPodaciOMerenju.Tag = "98"
        Me.lblPodaciOMerenju.Text = "Podaci o merenju"
        '
        'txtIzmereno
        '
        Me.txtIzmereno.EnterMoveNextControl = True
        Me.txtIzmereno.Location = New System.Drawing.Point(193, 487)
        Me.txtIzmereno.Name = "txtIzmereno"
        Me.txtIzmereno.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.txtIzmereno.Properties.Appearance.Options.UseFont = True
        Me.txtIzmereno.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIzmereno.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIzmereno.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtIzmereno.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIzmereno.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.txtIzmereno.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIzmereno.Properties.Mask.EditMask = "d"
        Me.txtIzmereno.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtIzmereno.Properties.ReadOnly = True
        Me.txtIzmereno.Size = New System.Drawing.Size(290, 28)
        Me.txtIzmereno.StyleController = Me.LayoutControl1
        Me.txtIzmereno.TabIndex = 14
        '
        'leTipMerenja
        '
        Me.leTipMerenja.EnterMoveNextControl = True
        Me.leTipMerenja.Location = New System.Drawing.Point(193, 167)
        Me.leTipMerenja.Name = "leTipMerenja"
        Me.leTipMerenja.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.leTipMerenja.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.leTipMerenja.Properties.Appearance.Options.UseFont = True
        Me.leTipMerenja.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.leTipMerenja.Properties.AppearanceDropDown.Options.UseFont = True
        Me.leTipMerenja.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.leTipMerenja.Properties.DropDownRows = 4
        Me.leTipMerenja.Properties.NullText = ""
        Me.leTipMerenja.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.leTipMerenja.Properties.ShowFooter = False
        Me.leTipMerenja.Properties.ShowHeader = False
        Me.leTipMerenja.Size = New System.Drawing.Size(290, 28)
        Me.leTipMerenja.StyleController = Me.LayoutControl1
        Me.leTipMerenja.TabIndex = 4
        '
        'lblVaga
        '
        Me.lblVaga.BackColor = System.Drawing.Color.Black
        Me.lblVaga.Font = New System.Drawing.Font("Tahoma", 50.0!, System.Drawing.FontStyle.Bold)
        Me.lblVaga.ForeColor = System.Drawing.Color.Lime
        Me.lblVaga.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblVaga.Location = New System.Drawing.Point(534, 71)
        Me.lblVaga.Name = "lblVaga"
        Me.lblVaga.Size = New System.Drawing.Size(441, 116)
        Me.lblVaga.TabIndex = 48
        Me.lblVaga.Text = "0"
        Me.lblVaga.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtParametar3
        '
        Me.txtParametar3.EnterMoveNextControl = True
        Me.txtParametar3.Location = New System.Drawing.Point(193, 423)
        Me.txtParametar3.Name = "txtParametar3"
        Me.txtParametar3.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.txtParametar3.Properties.Appearance.Options.UseFont = True
        Me.txtParametar3.Properties.MaxLength = 100
        Me.txtParametar3.Size = New System.Drawing.Size(290, 28)
        Me.txtParametar3.StyleController = Me.LayoutControl1
        Me.txtParametar3.TabIndex = 12
        '
        'txtParametar2
        '
        Me.txtParametar2.EnterMoveNextControl = True
        Me.txtParametar2.Location = New System.Drawing.Point(193, 391)
        Me.txtParametar2.Name = "txtParametar2"
        Me.txtParametar2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.txtParametar2.Properties.Appearance.Options.UseFont = True
        Me.txtParametar2.Properties.MaxLength = 100
        Me.txtParametar2.Size = New System.Drawing.Size(290, 28)
        Me.txtParametar2.StyleController = Me.LayoutControl1
        Me.txtParametar2.TabIndex = 11
        '
        'txtParametar1
        '
        Me.txtParametar1.EnterMoveNextControl = True
        Me.txtParametar1.Location = New System.Drawing.Point(193, 359)
        Me.txtParametar1.Name = "txtParametar1"
        Me.txtParametar1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.txtParametar1.Properties.Appearance.Options.UseFont = True
        Me.txtParametar1.Properties.MaxLength = 100
        Me.txtParametar1.Size = New System.Drawing.Size(290, 28)
        Me.txtParametar1.StyleController = Me.LayoutControl1
        Me.txtParametar1.TabIndex = 10
        '
        'txtTezinaAmbalaze
        '
        Me.txtTezinaAmbalaze.EnterMoveNextControl = True
        Me.txtTezinaAmbalaze.Location = New System.Drawing.Point(193, 327)
        Me.txtTezinaAmbalaze.Name = "txtTezinaAmbalaze"
        Me.txtTezinaAmbalaze.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.txtTezinaAmbalaze.Properties.Appearance.Options.UseFont = True
        Me.txtTezinaAmbalaze.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTezinaAmbalaze.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtTezinaAmbalaze.Size = New System.Drawing.Size(290, 28)
        Me.txtTezinaAmbalaze.StyleController = Me.LayoutControl1
        Me.txtTezinaAmbalaze.TabIndex = 9
        '
        'txtPoznataTara
        '
        Me.txtPoznataTara.EnterMoveNextControl = True
        Me.txtPoznataTara.Location = New System.Drawing.Point(193, 295)
        Me.txtPoznataTara.Name = "txtPoznataTara"
        Me.txtPoznataTara.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.txtPoznataTara.Properties.Appearance.Options.UseFont = True
        Me.txtPoznataTara.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPoznataTara.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtPoznataTara.Size = New System.Drawing.Size(290, 28)
        Me.txtPoznataTara.StyleController = Me.LayoutControl1
        Me.txtPoznataTara.TabIndex = 8
        '
        'txtParametar4
        '
        Me.txtParametar4.EnterMoveNextControl = True
        Me.txtParametar4.Location = New System.Drawing.Point(193, 455)
        Me.txtParametar4.Name = "txtParametar4"
        Me.txtParametar4.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.txtParametar4.Properties.Appearance.Options.UseFont = True
        Me.txtParametar4.Properties.MaxLength = 100
        Me.txtParametar4.Size = New System.Drawing.Size(290, 28)
        Me.txtParametar4.StyleController = Me.LayoutControl1
        Me.txtParametar4.TabIndex = 13
        '
        'txtLKBroj
        '
        Me.txtLKBroj.EnterMoveNextControl = True
        Me.txtLKBroj.Location = New System.Drawing.Point(193, 103)
        Me.txtLKBroj.Name = "txtLKBroj"
        Me.txtLKBroj.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.txtLKBroj.Properties.Appearance.Options.UseFont = True
        Me.txtLKBroj.Properties.MaxLength = 20
        Me.txtLKBroj.Size = New System.Drawing.Size(290, 28)
        Me.txtLKBroj.StyleController = Me.LayoutControl1
        Me.txtLKBroj.TabIndex = 1
        '
        'txtImeIPrezime
        '
        Me.txtImeIPrezime.EnterMoveNextControl = True
        Me.txtImeIPrezime.Location = New System.Drawing.Point(193, 71)
        Me.txtImeIPrezime.Name = "txtImeIPrezime"
        Me.txtImeIPrezime.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtImeIPrezime.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.txtImeIPrezime.Properties.Appearance.Options.UseFont = True
        Me.txtImeIPrezime.Properties.MaxLength = 60
        Me.txtImeIPrezime.Size = New System.Drawing.Size(236, 28)
        Me.txtImeIPrezime.StyleController = Me.LayoutControl1
        Me.txtImeIPrezime.TabIndex = 0
        '
        'lblNaslovForme
        '
        Me.lblNaslovForme.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblNaslovForme.ForeColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.lblNaslovForme.Location = New System.Drawing.Point(12, 12)
        Me.lblNaslovForme.Name = "lblNaslovForme"
        Me.lblNaslovForme.Size = New System.Drawing.Size(983, 29)
        Me.lblNaslovForme.TabIndex = 32
        Me.lblNaslovForme.Text = "Prvo merenje"
        Me.lblNaslovForme.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lePrevoznik
        '
        Me.lePrevoznik.EnterMoveNextControl = True
        Me.lePrevoznik.Location = New System.Drawing.Point(193, 231)
        Me.lePrevoznik.Name = "lePrevoznik"
        Me.lePrevoznik.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.lePrevoznik.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.lePrevoznik.Properties.Appearance.Options.UseFont = True
        Me.lePrevoznik.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.lePrevoznik.Properties.AppearanceDropDown.Options.UseFont = True
        Me.lePrevoznik.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.lePrevoznik.Properties.BestFitRowCount = 20
        Me.lePrevoznik.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.lePrevoznik.Properties.HotTrackItems = False
        Me.lePrevoznik.Properties.NullText = ""
        Me.lePrevoznik.Properties.NullValuePromptShowForEmptyValue = True
        Me.lePrevoznik.Properties.PopupFilterMode = DevExpress.XtraEditors.PopupFilterMode.StartsWith
        Me.lePrevoznik.Properties.ShowFooter = False
        Me.lePrevoznik.Properties.ShowHeader = False
        Me.lePrevoznik.Size = New System.Drawing.Size(260, 28)
        Me.lePrevoznik.StyleController = Me.LayoutControl1
        Me.lePrevoznik.TabIndex = 6
        '
        'leRoba
        '
        Me.leRoba.EnterMoveNextControl = True
        Me.leRoba.Location = New System.Drawing.Point(193, 263)
        Me.leRoba.Name = "leRoba"
        Me.leRoba.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.leRoba.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.leRoba.Properties.Appearance.Options.UseFont = True
        Me.leRoba.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.leRoba.Properties.AppearanceDropDown.Options.UseFont = True
        Me.leRoba.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.leRoba.Properties.BestFitRowCount = 20
        Me.leRoba.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.leRoba.Properties.HotTrackItems = False
        Me.leRoba.Properties.NullText = ""
        Me.leRoba.Properties.NullValuePromptShowForEmptyValue = True
        Me.leRoba.Properties.PopupFilterMode = DevExpress.XtraEditors.PopupFilterMode.StartsWith
        Me.leRoba.Properties.ShowFooter = False
        Me.leRoba.Properties.ShowHeader = False
        Me.leRoba.Size = New System.Drawing.Size(260, 28)
        Me.leRoba.StyleController = Me.LayoutControl1
        Me.leRoba.TabIndex = 7
        '
        'txtNapomena
        '
        Me.txtNapomena.EnterMoveNextControl = True
        Me.txtNapomena.Location = New System.Drawing.Point(693, 408)
        Me.txtNapomena.Name = "txtNapomena"
        Me.txtNapomena.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNapomena.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.txtNapomena.Properties.AppearanceFocused.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.txtNapomena.Properties.LinesCount = 5
        Me.txtNapomena.Properties.MaxLength = 255
        Me.txtNapomena.Size = New System.Drawing.Size(282, 46)
        Me.txtNapomena.StyleController = Me.LayoutControl1
        Me.txtNapomena.TabIndex = 16
        '
        'txtBrojVozila
        '
        Me.txtBrojVozila.EnterMoveNextControl = True
        Me.txtBrojVozila.Location = New System.Drawing.Point(193, 135)
        Me.txtBrojVozila.Name = "txtBrojVozila"
        Me.txtBrojVozila.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtBrojVozila.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.txtBrojVozila.Properties.Appearance.Options.UseFont = True
        Me.txtBrojVozila.Properties.MaxLength = 20
        Me.txtBrojVozila.Size = New System.Drawing.Size(63, 28)
        Me.txtBrojVozila.StyleController = Me.LayoutControl1
        Me.txtBrojVozila.TabIndex = 2
        '
        'leKomitent
        '
        Me.leKomitent.EnterMoveNextControl = True
        Me.leKomitent.Location = New System.Drawing.Point(193, 199)
        Me.leKomitent.Name = "leKomitent"
        Me.leKomitent.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.leKomitent.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.leKomitent.Properties.Appearance.Options.UseFont = True
        Me.leKomitent.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.leKomitent.Properties.AppearanceDropDown.Options.UseFont = True
        Me.leKomitent.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.leKomitent.Properties.BestFitRowCount = 20
        Me.leKomitent.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.leKomitent.Properties.HotTrackItems = False
        Me.leKomitent.Properties.NullText = ""
        Me.leKomitent.Properties.NullValuePromptShowForEmptyValue = True
        Me.leKomitent.Properties.PopupFilterMode = DevExpress.XtraEditors.PopupFilterMode.StartsWith
        Me.leKomitent.Properties.ShowFooter = False
        Me.leKomitent.Properties.ShowHeader = False
        Me.leKomitent.Size = New System.Drawing.Size(260, 28)
        Me.leKomitent.StyleController = Me.LayoutControl1
        Me.leKomitent.TabIndex = 5
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "Root"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem3, Me.EmptySpaceItem6, Me.EmptySpaceItem10, Me.EmptySpaceItem14, Me.LayoutControlItem28, Me.lcImeIPrezimeVozaca, Me.lcLKBroj, Me.lcRegistracija, Me.lcKomitent, Me.lcRoba, Me.lcPrevoznik, Me.lcParametar4, Me.lcPoznataTara, Me.lcTezinaAmbalaze, Me.lcParametar1, Me.lcParametar2, Me.lcParametar3, Me.LayoutControlItem15, Me.SimpleSeparator1, Me.EmptySpaceItem1, Me.lcTipMerenja, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.SimpleSeparator2, Me.lcBrojMerenja, Me.lcNapomena, Me.SimpleSeparator3, Me.EmptySpaceItem2, Me.lcPrvoMerenjeNaslov, Me.lcVozacPrvoMerenje, Me.lcDatumIVremePrvoMerenje, Me.lcPrvoMerenjeMasa, Me.lcNapomenaPrvoMerenje, Me.EmptySpaceItem4, Me.lcIzborVozila, Me.EmptySpaceItem5, Me.lcgKontroleVage, Me.EmptySpaceItem7, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem9})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1007, 667)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(967, 59)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(20, 24)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(20, 588)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 59)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(22, 0)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(22, 24)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(22, 588)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(467, 59)
        Me.EmptySpaceItem10.MinSize = New System.Drawing.Size(20, 24)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(60, 588)
        Me.EmptySpaceItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.AllowHotTrack = False
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(527, 623)
        Me.EmptySpaceItem14.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(440, 24)
        Me.EmptySpaceItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem14.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.lblNaslovForme
        Me.LayoutControlItem28.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem28.MaxSize = New System.Drawing.Size(0, 33)
        Me.LayoutControlItem28.MinSize = New System.Drawing.Size(24, 33)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(987, 33)
        Me.LayoutControlItem28.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem28.TextVisible = False
        '
        'lcImeIPrezimeVozaca
        '
        Me.lcImeIPrezimeVozaca.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.lcImeIPrezimeVozaca.AppearanceItemCaption.Options.UseFont = True
        Me.lcImeIPrezimeVozaca.Control = Me.txtImeIPrezime
        Me.lcImeIPrezimeVozaca.CustomizationFormText = "Prezime i ime vozača"
        Me.lcImeIPrezimeVozaca.Location = New System.Drawing.Point(22, 59)
        Me.lcImeIPrezimeVozaca.Name = "lcImeIPrezimeVozaca"
        Me.lcImeIPrezimeVozaca.Size = New System.Drawing.Size(399, 32)
        Me.lcImeIPrezimeVozaca.Tag = "88"
        Me.lcImeIPrezimeVozaca.Text = "Prezime i ime vozača"
        Me.lcImeIPrezimeVozaca.TextSize = New System.Drawing.Size(156, 21)
        '
        'lcLKBroj
        '
        Me.lcLKBroj.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.lcLKBroj.AppearanceItemCaption.Options.UseFont = True
        Me.lcLKBroj.Control = Me.txtLKBroj
        Me.lcLKBroj.Location = New System.Drawing.Point(22, 91)
        Me.lcLKBroj.Name = "lcLKBroj"
        Me.lcLKBroj.Size = New System.Drawing.Size(453, 32)
        Me.lcLKBroj.Tag = "73"
        Me.lcLKBroj.Text = "Broj lične karte"
        Me.lcLKBroj.TextSize = New System.Drawing.Size(156, 21)
        '
        'lcRegistracija
        '
        Me.lcRegistracija.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.lcRegistracija.AppearanceItemCaption.Options.UseFont = True
        Me.lcRegistracija.Control = Me.txtBrojVozila
        Me.lcRegistracija.Location = New System.Drawing.Point(22, 123)
        Me.lcRegistracija.Name = "lcRegistracija"
        Me.lcRegistracija.Size = New System.Drawing.Size(226, 32)
        Me.lcRegistracija.Tag = "89"
        Me.lcRegistracija.Text = "Broj vozila"
        Me.lcRegistracija.TextSize = New System.Drawing.Size(156, 21)
        '
        'lcKomitent
        '
        Me.lcKomitent.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.lcKomitent.AppearanceItemCaption.Options.UseFont = True
        Me.lcKomitent.Control = Me.leKomitent
        Me.lcKomitent.Location = New System.Drawing.Point(22, 187)
        Me.lcKomitent.Name = "lcKomitent"
        Me.lcKomitent.Size = New System.Drawing.Size(423, 32)
        Me.lcKomitent.Tag = "91"
        Me.lcKomitent.Text = "Komitent"
        Me.lcKomitent.TextSize = New System.Drawing.Size(156, 21)
        '
        'lcRoba
        '
        Me.lcRoba.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.lcRoba.AppearanceItemCaption.Options.UseFont = True
        Me.lcRoba.Control = Me.leRoba
        Me.lcRoba.Location = New System.Drawing.Point(22, 251)
        Me.lcRoba.Name = "lcRoba"
        Me.lcRoba.Size = New System.Drawing.Size(423, 32)
        Me.lcRoba.Tag = "60"
        Me.lcRoba.Text = "Roba"
        Me.lcRoba.TextSize = New System.Drawing.Size(156, 21)
        '
        'lcPrevoznik
        '
        Me.lcPrevoznik.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.lcPrevoznik.AppearanceItemCaption.Options.UseFont = True
        Me.lcPrevoznik.Control = Me.lePrevoznik
        Me.lcPrevoznik.Location = New System.Drawing.Point(22, 219)
        Me.lcPrevoznik.Name = "lcPrevoznik"
        Me.lcPrevoznik.Size = New System.Drawing.Size(423, 32)
        Me.lcPrevoznik.Tag = "92"
        Me.lcPrevoznik.Text = "Prevoznik"
        Me.lcPrevoznik.TextSize = New System.Drawing.Size(156, 21)
        '
        'lcParametar4
        '
        Me.lcParametar4.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.lcParametar4.AppearanceItemCaption.Options.UseFont = True
        Me.lcParametar4.Control = Me.txtParametar4
        Me.lcParametar4.Location = New System.Drawing.Point(22, 443)
        Me.lcParametar4.Name = "lcParametar4"
        Me.lcParametar4.Size = New System.Drawing.Size(453, 32)
        Me.lcParametar4.Tag = "17"
        Me.lcParametar4.Text = "Parametar 4"
        Me.lcParametar4.TextSize = New System.Drawing.Size(156, 21)
        '
        'lcPoznataTara
        '
        Me.lcPoznataTara.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.lcPoznataTara.AppearanceItemCaption.Options.UseFont = True
        Me.lcPoznataTara.Control = Me.txtPoznataTara
        Me.lcPoznataTara.Location = New System.Drawing.Point(22, 283)
        Me.lcPoznataTara.Name = "lcPoznataTara"
        Me.lcPoznataTara.Size = New System.Drawing.Size(453, 32)
        Me.lcPoznataTara.Tag = "93"
        Me.lcPoznataTara.Text = "Poznata tara"
        Me.lcPoznataTara.TextSize = New System.Drawing.Size(156, 21)
        Me.lcPoznataTara.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lcTezinaAmbalaze
        '
        Me.lcTezinaAmbalaze.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.lcTezinaAmbalaze.AppearanceItemCaption.Options.UseFont = True
        Me.lcTezinaAmbalaze.Control = Me.txtTezinaAmbalaze
        Me.lcTezinaAmbalaze.Location = New System.Drawing.Point(22, 315)
        Me.lcTezinaAmbalaze.Name = "lcTezinaAmbalaze"
        Me.lcTezinaAmbalaze.Size = New System.Drawing.Size(453, 32)
        Me.lcTezinaAmbalaze.Tag = "94"
        Me.lcTezinaAmbalaze.Text = "Težina ambalaže"
        Me.lcTezinaAmbalaze.TextSize = New System.Drawing.Size(156, 21)
        '
        'lcParametar1
        '
        Me.lcParametar1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.lcParametar1.AppearanceItemCaption.Options.UseFont = True
        Me.lcParametar1.Control = Me.txtParametar1
        Me.lcParametar1.Location = New System.Drawing.Point(22, 347)
        Me.lcParametar1.Name = "lcParametar1"
        Me.lcParametar1.Size = New System.Drawing.Size(453, 32)
        Me.lcParametar1.Tag = "14"
        Me.lcParametar1.Text = "Parametar 1"
        Me.lcParametar1.TextSize = New System.Drawing.Size(156, 21)
        '
        'lcParametar2
        '
        Me.lcParametar2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.lcParametar2.AppearanceItemCaption.Options.UseFont = True
        Me.lcParametar2.Control = Me.txtParametar2
        Me.lcParametar2.Location = New System.Drawing.Point(22, 379)
        Me.lcParametar2.Name = "lcParametar2"
        Me.lcParametar2.Size = New System.Drawing.Size(453, 32)
        Me.lcParametar2.Tag = "15"
        Me.lcParametar2.Text = "Parametar 2"
        Me.lcParametar2.TextSize = New System.Drawing.Size(156, 21)
        '
        'lcParametar3
        '
        Me.lcParametar3.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.lcParametar3.AppearanceItemCaption.Options.UseFont = True
        Me.lcParametar3.Control = Me.txtParametar3
        Me.lcParametar3.Location = New System.Drawing.Point(22, 411)
        Me.lcParametar3.Name = "lcParametar3"
        Me.lcParametar3.Size = New System.Drawing.Size(453, 32)
        Me.lcParametar3.Tag = "16"
        Me.lcParametar3.Text = "Parametar 3"
        Me.lcParametar3.TextSize = New System.Drawing.Size(156, 21)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.lblVaga
        Me.LayoutControlItem15.Location = New System.Drawing.Point(522, 59)
        Me.LayoutControlItem15.MaxSize = New System.Drawing.Size(0, 154)
        Me.LayoutControlItem15.MinSize = New System.Drawing.Size(24, 120)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(445, 120)
        Me.LayoutControlItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextVisible = False
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 33)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(987, 2)
        Me.SimpleSeparator1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 35)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 24)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(987, 24)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcTipMerenja
        '
        Me.lcTipMerenja.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.lcTipMerenja.AppearanceItemCaption.Options.UseFont = True
        Me.lcTipMerenja.Control = Me.leTipMerenja
        Me.lcTipMerenja.Location = New System.Drawing.Point(22, 155)
        Me.lcTipMerenja.Name = "lcTipMerenja"
        Me.lcTipMerenja.Size = New System.Drawing.Size(453, 32)
        Me.lcTipMerenja.Tag = "90"
        Me.lcTipMerenja.Text = "Tip merenja"
        Me.lcTipMerenja.TextSize = New System.Drawing.Size(156, 21)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.LayoutControlItem1.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem1.Control = Me.txtIzmereno
        Me.LayoutControlItem1.Location = New System.Drawing.Point(22, 475)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(453, 172)
        Me.LayoutControlItem1.Tag = "105"
        Me.LayoutControlItem1.Text = "Izmereno"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(156, 21)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.lblPodaciOMerenju
        Me.LayoutControlItem2.Location = New System.Drawing.Point(522, 337)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(0, 32)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(70, 32)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(445, 32)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'SimpleSeparator2
        '
        Me.SimpleSeparator2.AllowHotTrack = False
        Me.SimpleSeparator2.Location = New System.Drawing.Point(527, 369)
        Me.SimpleSeparator2.Name = "SimpleSeparator2"
        Me.SimpleSeparator2.Size = New System.Drawing.Size(440, 2)
        '
        'lcBrojMerenja
        '
        Me.lcBrojMerenja.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.lcBrojMerenja.AppearanceItemCaption.Options.UseFont = True
        Me.lcBrojMerenja.Control = Me.txtBrojMerenja
        Me.lcBrojMerenja.Location = New System.Drawing.Point(522, 371)
        Me.lcBrojMerenja.Name = "lcBrojMerenja"
        Me.lcBrojMerenja.Size = New System.Drawing.Size(445, 25)
        Me.lcBrojMerenja.Tag = "99"
        Me.lcBrojMerenja.Text = "Broj merenja"
        Me.lcBrojMerenja.TextSize = New System.Drawing.Size(156, 21)
        '
        'lcNapomena
        '
        Me.lcNapomena.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.lcNapomena.AppearanceItemCaption.Options.UseFont = True
        Me.lcNapomena.Control = Me.txtNapomena
        Me.lcNapomena.Location = New System.Drawing.Point(522, 396)
        Me.lcNapomena.MinSize = New System.Drawing.Size(50, 50)
        Me.lcNapomena.Name = "lcNapomena"
        Me.lcNapomena.Size = New System.Drawing.Size(445, 50)
        Me.lcNapomena.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcNapomena.Tag = "100"
        Me.lcNapomena.Text = "Napomena"
        Me.lcNapomena.TextSize = New System.Drawing.Size(156, 21)
        '
        'SimpleSeparator3
        '
        Me.SimpleSeparator3.AllowHotTrack = False
        Me.SimpleSeparator3.Location = New System.Drawing.Point(527, 446)
        Me.SimpleSeparator3.Name = "SimpleSeparator3"
        Me.SimpleSeparator3.Size = New System.Drawing.Size(440, 2)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(527, 448)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(440, 10)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcPrvoMerenjeNaslov
        '
        Me.lcPrvoMerenjeNaslov.Control = Me.lblPrvoMerenje
        Me.lcPrvoMerenjeNaslov.Location = New System.Drawing.Point(522, 458)
        Me.lcPrvoMerenjeNaslov.MaxSize = New System.Drawing.Size(0, 27)
        Me.lcPrvoMerenjeNaslov.MinSize = New System.Drawing.Size(70, 27)
        Me.lcPrvoMerenjeNaslov.Name = "lcPrvoMerenjeNaslov"
        Me.lcPrvoMerenjeNaslov.Size = New System.Drawing.Size(445, 27)
        Me.lcPrvoMerenjeNaslov.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcPrvoMerenjeNaslov.Text = "Podaci o prvom merenju"
        Me.lcPrvoMerenjeNaslov.TextSize = New System.Drawing.Size(0, 0)
        Me.lcPrvoMerenjeNaslov.TextVisible = False
        Me.lcPrvoMerenjeNaslov.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lcVozacPrvoMerenje
        '
        Me.lcVozacPrvoMerenje.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.lcVozacPrvoMerenje.AppearanceItemCaption.Options.UseFont = True
        Me.lcVozacPrvoMerenje.Control = Me.txtVozac
        Me.lcVozacPrvoMerenje.Location = New System.Drawing.Point(522, 495)
        Me.lcVozacPrvoMerenje.Name = "lcVozacPrvoMerenje"
        Me.lcVozacPrvoMerenje.Size = New System.Drawing.Size(445, 32)
        Me.lcVozacPrvoMerenje.Tag = "103"
        Me.lcVozacPrvoMerenje.Text = "Vozač"
        Me.lcVozacPrvoMerenje.TextSize = New System.Drawing.Size(156, 21)
        Me.lcVozacPrvoMerenje.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lcDatumIVremePrvoMerenje
        '
        Me.lcDatumIVremePrvoMerenje.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.lcDatumIVremePrvoMerenje.AppearanceItemCaption.Options.UseFont = True
        Me.lcDatumIVremePrvoMerenje.Control = Me.txtDatumIVreme
        Me.lcDatumIVremePrvoMerenje.Location = New System.Drawing.Point(522, 527)
        Me.lcDatumIVremePrvoMerenje.Name = "lcDatumIVremePrvoMerenje"
        Me.lcDatumIVremePrvoMerenje.Size = New System.Drawing.Size(445, 32)
        Me.lcDatumIVremePrvoMerenje.Tag = "104"
        Me.lcDatumIVremePrvoMerenje.Text = "Datum i vreme"
        Me.lcDatumIVremePrvoMerenje.TextSize = New System.Drawing.Size(156, 21)
        Me.lcDatumIVremePrvoMerenje.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lcPrvoMerenjeMasa
        '
        Me.lcPrvoMerenjeMasa.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.lcPrvoMerenjeMasa.AppearanceItemCaption.Options.UseFont = True
        Me.lcPrvoMerenjeMasa.Control = Me.txtPrvoMerenjeMasa
        Me.lcPrvoMerenjeMasa.Location = New System.Drawing.Point(522, 559)
        Me.lcPrvoMerenjeMasa.Name = "lcPrvoMerenjeMasa"
        Me.lcPrvoMerenjeMasa.Size = New System.Drawing.Size(445, 32)
        Me.lcPrvoMerenjeMasa.Text = "Izmereno"
        Me.lcPrvoMerenjeMasa.TextSize = New System.Drawing.Size(156, 21)
        Me.lcPrvoMerenjeMasa.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lcNapomenaPrvoMerenje
        '
        Me.lcNapomenaPrvoMerenje.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.lcNapomenaPrvoMerenje.AppearanceItemCaption.Options.UseFont = True
        Me.lcNapomenaPrvoMerenje.Control = Me.txtNapomenaPrvoMerenje
        Me.lcNapomenaPrvoMerenje.Location = New System.Drawing.Point(522, 591)
        Me.lcNapomenaPrvoMerenje.Name = "lcNapomenaPrvoMerenje"
        Me.lcNapomenaPrvoMerenje.Size = New System.Drawing.Size(445, 32)
        Me.lcNapomenaPrvoMerenje.Tag = "100"
        Me.lcNapomenaPrvoMerenje.Text = "Napomena"
        Me.lcNapomenaPrvoMerenje.TextSize = New System.Drawing.Size(156, 21)
        Me.lcNapomenaPrvoMerenje.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(527, 485)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(440, 10)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcIzborVozila
        '
        Me.lcIzborVozila.Control = Me.leIzborVozila
        Me.lcIzborVozila.Location = New System.Drawing.Point(248, 123)
        Me.lcIzborVozila.Name = "lcIzborVozila"
        Me.lcIzborVozila.Size = New System.Drawing.Size(227, 32)
        Me.lcIzborVozila.TextSize = New System.Drawing.Size(0, 0)
        Me.lcIzborVozila.TextVisible = False
        Me.lcIzborVozila.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(527, 327)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(440, 10)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcgKontroleVage
        '
        Me.lcgKontroleVage.AllowCustomizeChildren = False
        Me.lcgKontroleVage.AllowDrawBackground = False
        Me.lcgKontroleVage.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 15.0!, System.Drawing.FontStyle.Bold)
        Me.lcgKontroleVage.AppearanceGroup.Options.UseFont = True
        Me.lcgKontroleVage.CaptionImageOptions.Image = CType(resources.GetObject("lcgKontroleVage.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.lcgKontroleVage.HeaderButtonsLocation = DevExpress.Utils.GroupElementLocation.AfterText
        Me.lcgKontroleVage.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.lcNazivIOpseg})
        Me.lcgKontroleVage.Location = New System.Drawing.Point(522, 189)
        Me.lcgKontroleVage.Name = "lcgKontroleVage"
        Me.lcgKontroleVage.OptionsToolTip.ToolTip = "Klik na tekst za promenu vage. Taster F1 za vagu jedan, taster F2 za vagu 2."
        Me.lcgKontroleVage.OptionsToolTip.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.lcgKontroleVage.ShowInCustomizationForm = False
        Me.lcgKontroleVage.Size = New System.Drawing.Size(445, 138)
        Me.lcgKontroleVage.Tag = "18"
        Me.lcgKontroleVage.Text = "Kontrole vage"
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.btnNula
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(69, 42)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.btnTara
        Me.LayoutControlItem4.Location = New System.Drawing.Point(69, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(70, 42)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.btnReset
        Me.LayoutControlItem5.Location = New System.Drawing.Point(139, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(282, 42)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'lcNazivIOpseg
        '
        Me.lcNazivIOpseg.Control = Me.txtNazivIOpseg
        Me.lcNazivIOpseg.Enabled = False
        Me.lcNazivIOpseg.Location = New System.Drawing.Point(0, 42)
        Me.lcNazivIOpseg.Name = "lcNazivIOpseg"
        Me.lcNazivIOpseg.Size = New System.Drawing.Size(421, 32)
        Me.lcNazivIOpseg.TextSize = New System.Drawing.Size(0, 0)
        Me.lcNazivIOpseg.TextVisible = False
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(527, 179)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(440, 10)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.btnNoviKomitent
        Me.LayoutControlItem6.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.LayoutControlItem6.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.LayoutControlItem6.Location = New System.Drawing.Point(445, 187)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(30, 32)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(30, 32)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(30, 32)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.btnNoviPrevnoznik
        Me.LayoutControlItem7.Location = New System.Drawing.Point(445, 219)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(30, 32)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(30, 32)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(30, 32)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.btnNovaRoba
        Me.LayoutControlItem8.Location = New System.Drawing.Point(445, 251)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(30, 32)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(30, 32)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(30, 32)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.leIzborVozaca
        Me.LayoutControlItem9.Location = New System.Drawing.Point(421, 59)
        Me.LayoutControlItem9.MaxSize = New System.Drawing.Size(54, 32)
        Me.LayoutControlItem9.MinSize = New System.Drawing.Size(54, 32)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(54, 32)
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'tmrOsvezavanje
        '
        Me.tmrOsvezavanje.Interval = 500
        '
        'frmMerenje
        '
        Me.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.BackwardDiagonal
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 613)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Location = New System.Drawing.Point(0, 0)
        Me.LookAndFeel.TouchUIMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "frmMerenje"
        Me.Tag = "129"
        Me.Text = "Merenje"
        Me.Controls.SetChildIndex(Me.btnNovi, 0)
        Me.Controls.SetChildIndex(Me.btnSnimi, 0)
        Me.Controls.SetChildIndex(Me.btnStampa, 0)
        Me.Controls.SetChildIndex(Me.btnZatvori, 0)
        Me.Controls.SetChildIndex(Me.LayoutControl1, 0)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.leIzborVozaca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNazivIOpseg.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.leIzborVozila.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNapomenaPrvoMerenje.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrvoMerenjeMasa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDatumIVreme.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVozac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBrojMerenja.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIzmereno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.leTipMerenja.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtParametar3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtParametar2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtParametar1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTezinaAmbalaze.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPoznataTara.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtParametar4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLKBroj.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImeIPrezime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lePrevoznik.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.leRoba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNapomena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBrojVozila.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.leKomitent.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcImeIPrezimeVozaca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcLKBroj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcRegistracija, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcKomitent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcRoba, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcPrevoznik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcParametar4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcPoznataTara, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcTezinaAmbalaze, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcParametar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcParametar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcParametar3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcTipMerenja, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBrojMerenja, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcNapomena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcPrvoMerenjeNaslov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcVozacPrvoMerenje, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcDatumIVremePrvoMerenje, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcPrvoMerenjeMasa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcNapomenaPrvoMerenje, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcIzborVozila, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgKontroleVage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcNazivIOpseg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
