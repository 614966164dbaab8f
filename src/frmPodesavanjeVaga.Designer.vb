<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPodesavanjeVaga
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPodesavanjeVaga))
        Me.LayoutPodaci = New DevExpress.XtraLayout.LayoutControl()
        Me.chkKontinualan = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPretovar = New DevExpress.XtraEditors.CheckEdit()
        Me.chkDisplejSeKoristi = New DevExpress.XtraEditors.CheckEdit()
        Me.chkAktivna = New DevExpress.XtraEditors.CheckEdit()
        Me.leEksterniDisplej = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtOpsegDo = New DevExpress.XtraEditors.TextEdit()
        Me.leLokacija = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtMerniOpseg = New DevExpress.XtraEditors.TextEdit()
        Me.txtSN = New DevExpress.XtraEditors.TextEdit()
        Me.btnSerijskiBroj = New DevExpress.XtraEditors.SimpleButton()
        Me.txtNaziv = New DevExpress.XtraEditors.TextEdit()
        Me.txtID = New DevExpress.XtraEditors.TextEdit()
        Me.grdVage = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNaziv = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colModel = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.leModelGrid = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colPoreskaStopa = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.leModel = New DevExpress.XtraEditors.LookUpEdit()
        Me.lePort = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtUzorkovanje = New DevExpress.XtraEditors.TextEdit()
        Me.txtAdresaVage = New DevExpress.XtraEditors.TextEdit()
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
        Me.lblModel = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblPort = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblUzorkovanje = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblAdresaVage = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblBrojStopBitova = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblBrojBitova = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblParnost = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblBrzina = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblSN = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblOpsegOd = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblOpsegDo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcEksterniDisplej = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutPodaci, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutPodaci.SuspendLayout()
        CType(Me.chkKontinualan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPretovar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDisplejSeKoristi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAktivna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.leEksterniDisplej.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOpsegDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.leLokacija.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMerniOpseg.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNaziv.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdVage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.leModelGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.leModel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lePort.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUzorkovanje.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdresaVage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.lblModel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblUzorkovanje, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAdresaVage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblBrojStopBitova, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblBrojBitova, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblParnost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblBrzina, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblOpsegOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblOpsegDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcEksterniDisplej, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnSnimi
        '
        Me.btnSnimi.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.btnSnimi.Appearance.Options.UseFont = True
        Me.btnSnimi.ImageOptions.Image = CType(resources.GetObject("btnSnimi.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSnimi.Location = New System.Drawing.Point(9, 527)
        Me.btnSnimi.LookAndFeel.SkinName = "Pumpkin"
        Me.btnSnimi.LookAndFeel.UseDefaultLookAndFeel = False
        '
        'btnStampa
        '
        Me.btnStampa.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.btnStampa.Appearance.Options.UseFont = True
        Me.btnStampa.ImageOptions.Image = CType(resources.GetObject("btnStampa.ImageOptions.Image"), System.Drawing.Image)
        Me.btnStampa.Location = New System.Drawing.Point(155, 527)
        Me.btnStampa.LookAndFeel.SkinName = "Pumpkin"
        Me.btnStampa.LookAndFeel.UseDefaultLookAndFeel = False
        '
        'btnZatvori
        '
        Me.btnZatvori.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.btnZatvori.Appearance.Options.UseFont = True
        Me.btnZatvori.ImageOptions.Image = CType(resources.GetObject("btnZatvori.ImageOptions.Image"), System.Drawing.Image)
        Me.btnZatvori.Location = New System.Drawing.Point(728, 527)
        Me.btnZatvori.LookAndFeel.SkinName = "Pumpkin"
        Me.btnZatvori.LookAndFeel.UseDefaultLookAndFeel = False
        '
        'btnNovi
        '
        Me.btnNovi.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.btnNovi.Appearance.Options.UseFont = True
        Me.btnNovi.Enabled = True
        Me.btnNovi.ImageOptions.Image = CType(resources.GetObject("btnNovi.ImageOptions.Image"), System.Drawing.Image)
        Me.btnNovi.Location = New System.Drawing.Point(301, 527)
        Me.btnNovi.LookAndFeel.SkinName = "Pumpkin"
        Me.btnNovi.LookAndFeel.UseDefaultLookAndFeel = False
        '
        'LayoutPodaci
        '
        Me.LayoutPodaci.AllowCustomization = False
        Me.LayoutPodaci.Controls.Add(Me.chkKontinualan)
        Me.LayoutPodaci.Controls.Add(Me.chkPretovar)
        Me.LayoutPodaci.Controls.Add(Me.chkDisplejSeKoristi)
        Me.LayoutPodaci.Controls.Add(Me.chkAktivna)
        Me.LayoutPodaci.Controls.Add(Me.leEksterniDisplej)
        Me.LayoutPodaci.Controls.Add(Me.txtOpsegDo)
        Me.LayoutPodaci.Controls.Add(Me.leLokacija)
        Me.LayoutPodaci.Controls.Add(Me.txtMerniOpseg)
        Me.LayoutPodaci.Controls.Add(Me.txtSN)
        Me.LayoutPodaci.Controls.Add(Me.btnSerijskiBroj)
        Me.LayoutPodaci.Controls.Add(Me.txtNaziv)
        Me.LayoutPodaci.Controls.Add(Me.txtID)
        Me.LayoutPodaci.Controls.Add(Me.grdVage)
        Me.LayoutPodaci.Controls.Add(Me.leModel)
        Me.LayoutPodaci.Controls.Add(Me.lePort)
        Me.LayoutPodaci.Controls.Add(Me.txtUzorkovanje)
        Me.LayoutPodaci.Controls.Add(Me.txtAdresaVage)
        Me.LayoutPodaci.Controls.Add(Me.leParnost)
        Me.LayoutPodaci.Controls.Add(Me.txtBrojStopBitova)
        Me.LayoutPodaci.Controls.Add(Me.leBrzina)
        Me.LayoutPodaci.Controls.Add(Me.txtBrojBitova)
        Me.LayoutPodaci.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutPodaci.Location = New System.Drawing.Point(0, 0)
        Me.LayoutPodaci.Name = "LayoutPodaci"
        Me.LayoutPodaci.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(564, 233, 450, 400)
        Me.LayoutPodaci.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutPodaci.OptionsFocus.MoveFocusDirection = DevExpress.XtraLayout.MoveFocusDirection.DownThenAcross
        Me.LayoutPodaci.Root = Me.LayoutControlGroup1
        Me.LayoutPodaci.Size = New System.Drawing.Size(876, 519)
        Me.LayoutPodaci.TabIndex = 4
        Me.LayoutPodaci.Text = "LayoutControl1"
        '
        'chkKontinualan
        '
        Me.chkKontinualan.EnterMoveNextControl = True
        Me.chkKontinualan.Location = New System.Drawing.Point(168, 12)
        Me.chkKontinualan.Name = "chkKontinualan"
        Me.chkKontinualan.Properties.Caption = ""
        Me.chkKontinualan.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.chkKontinualan.Properties.GlyphVerticalAlignment = DevExpress.Utils.VertAlignment.Center
        Me.chkKontinualan.Size = New System.Drawing.Size(284, 19)
        Me.chkKontinualan.StyleController = Me.LayoutPodaci
        Me.chkKontinualan.TabIndex = 21
        '
        'chkPretovar
        '
        Me.chkPretovar.Location = New System.Drawing.Point(52, 510)
        Me.chkPretovar.Name = "chkPretovar"
        Me.chkPretovar.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.chkPretovar.Properties.Appearance.Options.UseFont = True
        Me.chkPretovar.Properties.Caption = "Signalizirati pretovar?"
        Me.chkPretovar.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.chkPretovar.Size = New System.Drawing.Size(400, 25)
        Me.chkPretovar.StyleController = Me.LayoutPodaci
        Me.chkPretovar.TabIndex = 20
        '
        'chkDisplejSeKoristi
        '
        Me.chkDisplejSeKoristi.EnterMoveNextControl = True
        Me.chkDisplejSeKoristi.Location = New System.Drawing.Point(52, 452)
        Me.chkDisplejSeKoristi.Name = "chkDisplejSeKoristi"
        Me.chkDisplejSeKoristi.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.chkDisplejSeKoristi.Properties.Appearance.Options.UseFont = True
        Me.chkDisplejSeKoristi.Properties.Caption = "Da li se displej koristi?"
        Me.chkDisplejSeKoristi.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.chkDisplejSeKoristi.Size = New System.Drawing.Size(400, 25)
        Me.chkDisplejSeKoristi.StyleController = Me.LayoutPodaci
        Me.chkDisplejSeKoristi.TabIndex = 19
        Me.chkDisplejSeKoristi.Tag = "216"
        '
        'chkAktivna
        '
        Me.chkAktivna.EnterMoveNextControl = True
        Me.chkAktivna.Location = New System.Drawing.Point(52, 481)
        Me.chkAktivna.Name = "chkAktivna"
        Me.chkAktivna.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.chkAktivna.Properties.Appearance.Options.UseFont = True
        Me.chkAktivna.Properties.Caption = "Da li je vaga aktivna?"
        Me.chkAktivna.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.chkAktivna.Size = New System.Drawing.Size(400, 25)
        Me.chkAktivna.StyleController = Me.LayoutPodaci
        Me.chkAktivna.TabIndex = 18
        Me.chkAktivna.Tag = "217"
        '
        'leEksterniDisplej
        '
        Me.leEksterniDisplej.EnterMoveNextControl = True
        Me.leEksterniDisplej.Location = New System.Drawing.Point(168, 420)
        Me.leEksterniDisplej.Name = "leEksterniDisplej"
        Me.leEksterniDisplej.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.leEksterniDisplej.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.leEksterniDisplej.Properties.Appearance.Options.UseFont = True
        Me.leEksterniDisplej.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.leEksterniDisplej.Properties.NullText = ""
        Me.leEksterniDisplej.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.leEksterniDisplej.Properties.ShowNullValuePromptWhenFocused = True
        Me.leEksterniDisplej.Size = New System.Drawing.Size(284, 28)
        Me.leEksterniDisplej.StyleController = Me.LayoutPodaci
        Me.leEksterniDisplej.TabIndex = 15
        '
        'txtOpsegDo
        '
        Me.txtOpsegDo.EnterMoveNextControl = True
        Me.txtOpsegDo.Location = New System.Drawing.Point(299, 356)
        Me.txtOpsegDo.Name = "txtOpsegDo"
        Me.txtOpsegDo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.txtOpsegDo.Properties.Appearance.Options.UseFont = True
        Me.txtOpsegDo.Properties.Mask.EditMask = "d"
        Me.txtOpsegDo.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtOpsegDo.Size = New System.Drawing.Size(153, 28)
        Me.txtOpsegDo.StyleController = Me.LayoutPodaci
        Me.txtOpsegDo.TabIndex = 13
        '
        'leLokacija
        '
        Me.leLokacija.EnterMoveNextControl = True
        Me.leLokacija.Location = New System.Drawing.Point(168, 388)
        Me.leLokacija.Name = "leLokacija"
        Me.leLokacija.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.leLokacija.Properties.Appearance.Options.UseFont = True
        Me.leLokacija.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.leLokacija.Properties.AppearanceDropDown.Options.UseFont = True
        Me.leLokacija.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.leLokacija.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ID", "ID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Opis", "Opis")})
        Me.leLokacija.Properties.NullText = ""
        Me.leLokacija.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.leLokacija.Properties.ShowFooter = False
        Me.leLokacija.Properties.ShowHeader = False
        Me.leLokacija.Size = New System.Drawing.Size(284, 28)
        Me.leLokacija.StyleController = Me.LayoutPodaci
        Me.leLokacija.TabIndex = 14
        '
        'txtMerniOpseg
        '
        Me.txtMerniOpseg.EnterMoveNextControl = True
        Me.txtMerniOpseg.Location = New System.Drawing.Point(168, 356)
        Me.txtMerniOpseg.Name = "txtMerniOpseg"
        Me.txtMerniOpseg.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.txtMerniOpseg.Properties.Appearance.Options.UseFont = True
        Me.txtMerniOpseg.Properties.Mask.EditMask = "d"
        Me.txtMerniOpseg.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtMerniOpseg.Size = New System.Drawing.Size(102, 28)
        Me.txtMerniOpseg.StyleController = Me.LayoutPodaci
        Me.txtMerniOpseg.TabIndex = 12
        '
        'txtSN
        '
        Me.txtSN.EnterMoveNextControl = True
        Me.txtSN.Location = New System.Drawing.Point(247, 36)
        Me.txtSN.Name = "txtSN"
        Me.txtSN.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.txtSN.Properties.Appearance.Options.UseFont = True
        Me.txtSN.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.White
        Me.txtSN.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.txtSN.Properties.ReadOnly = True
        Me.txtSN.Size = New System.Drawing.Size(164, 28)
        Me.txtSN.StyleController = Me.LayoutPodaci
        Me.txtSN.TabIndex = 1
        Me.txtSN.TabStop = False
        '
        'btnSerijskiBroj
        '
        Me.btnSerijskiBroj.ImageOptions.Image = CType(resources.GetObject("btnSerijskiBroj.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSerijskiBroj.Location = New System.Drawing.Point(415, 36)
        Me.btnSerijskiBroj.Name = "btnSerijskiBroj"
        Me.btnSerijskiBroj.Size = New System.Drawing.Size(37, 28)
        Me.btnSerijskiBroj.StyleController = Me.LayoutPodaci
        Me.btnSerijskiBroj.TabIndex = 2
        Me.btnSerijskiBroj.TabStop = False
        '
        'txtNaziv
        '
        Me.txtNaziv.EnterMoveNextControl = True
        Me.txtNaziv.Location = New System.Drawing.Point(168, 68)
        Me.txtNaziv.Name = "txtNaziv"
        Me.txtNaziv.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.txtNaziv.Properties.Appearance.Options.UseFont = True
        Me.txtNaziv.Size = New System.Drawing.Size(284, 28)
        Me.txtNaziv.StyleController = Me.LayoutPodaci
        Me.txtNaziv.TabIndex = 3
        '
        'txtID
        '
        Me.txtID.EnterMoveNextControl = True
        Me.txtID.Location = New System.Drawing.Point(168, 36)
        Me.txtID.Name = "txtID"
        Me.txtID.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.txtID.Properties.Appearance.Options.UseFont = True
        Me.txtID.Properties.ReadOnly = True
        Me.txtID.Size = New System.Drawing.Size(50, 28)
        Me.txtID.StyleController = Me.LayoutPodaci
        Me.txtID.TabIndex = 0
        Me.txtID.TabStop = False
        '
        'grdVage
        '
        Me.grdVage.Location = New System.Drawing.Point(466, 36)
        Me.grdVage.MainView = Me.GridView1
        Me.grdVage.Name = "grdVage"
        Me.grdVage.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.leModelGrid})
        Me.grdVage.Size = New System.Drawing.Size(340, 499)
        Me.grdVage.TabIndex = 17
        Me.grdVage.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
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
        Me.GridView1.GridControl = Me.grdVage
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
        Me.leModel.Location = New System.Drawing.Point(168, 100)
        Me.leModel.Name = "leModel"
        Me.leModel.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.leModel.Properties.Appearance.Options.UseFont = True
        Me.leModel.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.leModel.Properties.AppearanceDropDown.Options.UseFont = True
        Me.leModel.Properties.AppearanceDropDownHeader.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.leModel.Properties.AppearanceDropDownHeader.Options.UseFont = True
        Me.leModel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.leModel.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("IDModela", "IDModela", 20, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Opis", "Opis")})
        Me.leModel.Properties.NullText = ""
        Me.leModel.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.leModel.Properties.ShowFooter = False
        Me.leModel.Properties.ShowHeader = False
        Me.leModel.Size = New System.Drawing.Size(284, 28)
        Me.leModel.StyleController = Me.LayoutPodaci
        Me.leModel.TabIndex = 4
        '
        'lePort
        '
        Me.lePort.EnterMoveNextControl = True
        Me.lePort.Location = New System.Drawing.Point(168, 132)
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
        Me.lePort.Size = New System.Drawing.Size(284, 28)
        Me.lePort.StyleController = Me.LayoutPodaci
        Me.lePort.TabIndex = 5
        '
        'txtUzorkovanje
        '
        Me.txtUzorkovanje.EnterMoveNextControl = True
        Me.txtUzorkovanje.Location = New System.Drawing.Point(168, 324)
        Me.txtUzorkovanje.Name = "txtUzorkovanje"
        Me.txtUzorkovanje.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.txtUzorkovanje.Properties.Appearance.Options.UseFont = True
        Me.txtUzorkovanje.Properties.Mask.EditMask = "d"
        Me.txtUzorkovanje.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtUzorkovanje.Size = New System.Drawing.Size(284, 28)
        Me.txtUzorkovanje.StyleController = Me.LayoutPodaci
        Me.txtUzorkovanje.TabIndex = 11
        '
        'txtAdresaVage
        '
        Me.txtAdresaVage.EnterMoveNextControl = True
        Me.txtAdresaVage.Location = New System.Drawing.Point(168, 292)
        Me.txtAdresaVage.Name = "txtAdresaVage"
        Me.txtAdresaVage.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtAdresaVage.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.txtAdresaVage.Properties.Appearance.Options.UseFont = True
        Me.txtAdresaVage.Properties.Mask.EditMask = "d"
        Me.txtAdresaVage.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtAdresaVage.Size = New System.Drawing.Size(284, 28)
        Me.txtAdresaVage.StyleController = Me.LayoutPodaci
        Me.txtAdresaVage.TabIndex = 10
        '
        'leParnost
        '
        Me.leParnost.EnterMoveNextControl = True
        Me.leParnost.Location = New System.Drawing.Point(168, 196)
        Me.leParnost.Name = "leParnost"
        Me.leParnost.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.leParnost.Properties.Appearance.Options.UseFont = True
        Me.leParnost.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.leParnost.Properties.AppearanceDropDown.Options.UseFont = True
        Me.leParnost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.leParnost.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ID", "ID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Parnost", "Parnost")})
        Me.leParnost.Properties.DropDownRows = 5
        Me.leParnost.Properties.NullText = ""
        Me.leParnost.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.leParnost.Properties.ShowFooter = False
        Me.leParnost.Properties.ShowHeader = False
        Me.leParnost.Size = New System.Drawing.Size(284, 28)
        Me.leParnost.StyleController = Me.LayoutPodaci
        Me.leParnost.TabIndex = 7
        '
        'txtBrojStopBitova
        '
        Me.txtBrojStopBitova.EnterMoveNextControl = True
        Me.txtBrojStopBitova.Location = New System.Drawing.Point(168, 260)
        Me.txtBrojStopBitova.Name = "txtBrojStopBitova"
        Me.txtBrojStopBitova.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.txtBrojStopBitova.Properties.Appearance.Options.UseFont = True
        Me.txtBrojStopBitova.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.txtBrojStopBitova.Properties.AppearanceDropDown.Options.UseFont = True
        Me.txtBrojStopBitova.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtBrojStopBitova.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ID", "ID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("BrojBitova", "BrojBitova")})
        Me.txtBrojStopBitova.Properties.DropDownRows = 3
        Me.txtBrojStopBitova.Properties.NullText = ""
        Me.txtBrojStopBitova.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.txtBrojStopBitova.Properties.ShowFooter = False
        Me.txtBrojStopBitova.Properties.ShowHeader = False
        Me.txtBrojStopBitova.Size = New System.Drawing.Size(284, 28)
        Me.txtBrojStopBitova.StyleController = Me.LayoutPodaci
        Me.txtBrojStopBitova.TabIndex = 9
        '
        'leBrzina
        '
        Me.leBrzina.EnterMoveNextControl = True
        Me.leBrzina.Location = New System.Drawing.Point(168, 164)
        Me.leBrzina.Name = "leBrzina"
        Me.leBrzina.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.leBrzina.Properties.Appearance.Options.UseFont = True
        Me.leBrzina.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.leBrzina.Properties.AppearanceDropDown.Options.UseFont = True
        Me.leBrzina.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.leBrzina.Properties.NullText = ""
        Me.leBrzina.Properties.PopupSizeable = False
        Me.leBrzina.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.leBrzina.Size = New System.Drawing.Size(284, 28)
        Me.leBrzina.StyleController = Me.LayoutPodaci
        Me.leBrzina.TabIndex = 6
        '
        'txtBrojBitova
        '
        Me.txtBrojBitova.EnterMoveNextControl = True
        Me.txtBrojBitova.Location = New System.Drawing.Point(168, 228)
        Me.txtBrojBitova.Name = "txtBrojBitova"
        Me.txtBrojBitova.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.txtBrojBitova.Properties.Appearance.Options.UseFont = True
        Me.txtBrojBitova.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.txtBrojBitova.Properties.AppearanceDropDown.Options.UseFont = True
        Me.txtBrojBitova.Properties.AppearanceDropDownHeader.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.txtBrojBitova.Properties.AppearanceDropDownHeader.Options.UseFont = True
        Me.txtBrojBitova.Properties.AppearanceReadOnly.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.txtBrojBitova.Properties.AppearanceReadOnly.Options.UseFont = True
        Me.txtBrojBitova.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtBrojBitova.Properties.NullText = ""
        Me.txtBrojBitova.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.txtBrojBitova.Size = New System.Drawing.Size(284, 28)
        Me.txtBrojBitova.StyleController = Me.LayoutPodaci
        Me.txtBrojBitova.TabIndex = 8
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "Root"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.lblID, Me.lblNaziv, Me.LayoutControlItem1, Me.EmptySpaceItem1, Me.lblModel, Me.lblPort, Me.lblUzorkovanje, Me.lblAdresaVage, Me.lblBrojStopBitova, Me.lblBrojBitova, Me.lblParnost, Me.lblBrzina, Me.LayoutControlItem10, Me.lblSN, Me.lblOpsegOd, Me.LayoutControlItem2, Me.lblOpsegDo, Me.lcEksterniDisplej, Me.LayoutControlItem4, Me.EmptySpaceItem5, Me.LayoutControlItem3, Me.LayoutControlItem5, Me.LayoutControlItem6})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(859, 557)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(40, 537)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(798, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(41, 537)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(444, 0)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(354, 24)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'lblID
        '
        Me.lblID.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.lblID.AppearanceItemCaption.Options.UseFont = True
        Me.lblID.Control = Me.txtID
        Me.lblID.Location = New System.Drawing.Point(40, 24)
        Me.lblID.MinSize = New System.Drawing.Size(170, 32)
        Me.lblID.Name = "lblID"
        Me.lblID.Size = New System.Drawing.Size(170, 32)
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
        Me.lblNaziv.Location = New System.Drawing.Point(40, 56)
        Me.lblNaziv.MaxSize = New System.Drawing.Size(0, 32)
        Me.lblNaziv.MinSize = New System.Drawing.Size(170, 32)
        Me.lblNaziv.Name = "lblNaziv"
        Me.lblNaziv.Size = New System.Drawing.Size(404, 32)
        Me.lblNaziv.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lblNaziv.Tag = "1"
        Me.lblNaziv.Text = "Naziv"
        Me.lblNaziv.TextSize = New System.Drawing.Size(113, 19)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.grdVage
        Me.LayoutControlItem1.Location = New System.Drawing.Point(454, 24)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(104, 24)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(344, 503)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(40, 527)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(758, 10)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lblModel
        '
        Me.lblModel.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.lblModel.AppearanceItemCaption.Options.UseFont = True
        Me.lblModel.Control = Me.leModel
        Me.lblModel.Location = New System.Drawing.Point(40, 88)
        Me.lblModel.MaxSize = New System.Drawing.Size(0, 32)
        Me.lblModel.MinSize = New System.Drawing.Size(170, 32)
        Me.lblModel.Name = "lblModel"
        Me.lblModel.Size = New System.Drawing.Size(404, 32)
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
        Me.lblPort.Location = New System.Drawing.Point(40, 120)
        Me.lblPort.MaxSize = New System.Drawing.Size(0, 32)
        Me.lblPort.MinSize = New System.Drawing.Size(170, 32)
        Me.lblPort.Name = "lblPort"
        Me.lblPort.Size = New System.Drawing.Size(404, 32)
        Me.lblPort.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lblPort.Tag = "13"
        Me.lblPort.Text = "Port"
        Me.lblPort.TextSize = New System.Drawing.Size(113, 19)
        '
        'lblUzorkovanje
        '
        Me.lblUzorkovanje.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.lblUzorkovanje.AppearanceItemCaption.Options.UseFont = True
        Me.lblUzorkovanje.Control = Me.txtUzorkovanje
        Me.lblUzorkovanje.Location = New System.Drawing.Point(40, 312)
        Me.lblUzorkovanje.MaxSize = New System.Drawing.Size(0, 32)
        Me.lblUzorkovanje.MinSize = New System.Drawing.Size(170, 32)
        Me.lblUzorkovanje.Name = "lblUzorkovanje"
        Me.lblUzorkovanje.Size = New System.Drawing.Size(404, 32)
        Me.lblUzorkovanje.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lblUzorkovanje.Tag = "82"
        Me.lblUzorkovanje.Text = "Uzorkovanje"
        Me.lblUzorkovanje.TextSize = New System.Drawing.Size(113, 19)
        '
        'lblAdresaVage
        '
        Me.lblAdresaVage.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.lblAdresaVage.AppearanceItemCaption.Options.UseFont = True
        Me.lblAdresaVage.Control = Me.txtAdresaVage
        Me.lblAdresaVage.Location = New System.Drawing.Point(40, 280)
        Me.lblAdresaVage.MaxSize = New System.Drawing.Size(0, 32)
        Me.lblAdresaVage.MinSize = New System.Drawing.Size(170, 32)
        Me.lblAdresaVage.Name = "lblAdresaVage"
        Me.lblAdresaVage.Size = New System.Drawing.Size(404, 32)
        Me.lblAdresaVage.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lblAdresaVage.Tag = "81"
        Me.lblAdresaVage.Text = "Adresa vage"
        Me.lblAdresaVage.TextSize = New System.Drawing.Size(113, 19)
        '
        'lblBrojStopBitova
        '
        Me.lblBrojStopBitova.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.lblBrojStopBitova.AppearanceItemCaption.Options.UseFont = True
        Me.lblBrojStopBitova.Control = Me.txtBrojStopBitova
        Me.lblBrojStopBitova.Location = New System.Drawing.Point(40, 248)
        Me.lblBrojStopBitova.MaxSize = New System.Drawing.Size(0, 32)
        Me.lblBrojStopBitova.MinSize = New System.Drawing.Size(170, 32)
        Me.lblBrojStopBitova.Name = "lblBrojStopBitova"
        Me.lblBrojStopBitova.Size = New System.Drawing.Size(404, 32)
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
        Me.lblBrojBitova.Location = New System.Drawing.Point(40, 216)
        Me.lblBrojBitova.MaxSize = New System.Drawing.Size(0, 32)
        Me.lblBrojBitova.MinSize = New System.Drawing.Size(170, 32)
        Me.lblBrojBitova.Name = "lblBrojBitova"
        Me.lblBrojBitova.Size = New System.Drawing.Size(404, 32)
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
        Me.lblParnost.Location = New System.Drawing.Point(40, 184)
        Me.lblParnost.MaxSize = New System.Drawing.Size(0, 32)
        Me.lblParnost.MinSize = New System.Drawing.Size(170, 32)
        Me.lblParnost.Name = "lblParnost"
        Me.lblParnost.Size = New System.Drawing.Size(404, 32)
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
        Me.lblBrzina.Location = New System.Drawing.Point(40, 152)
        Me.lblBrzina.MaxSize = New System.Drawing.Size(0, 32)
        Me.lblBrzina.MinSize = New System.Drawing.Size(170, 32)
        Me.lblBrzina.Name = "lblBrzina"
        Me.lblBrzina.Size = New System.Drawing.Size(404, 32)
        Me.lblBrzina.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lblBrzina.Tag = "77"
        Me.lblBrzina.Text = "Brzina"
        Me.lblBrzina.TextSize = New System.Drawing.Size(113, 19)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.btnSerijskiBroj
        Me.LayoutControlItem10.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.LayoutControlItem10.Location = New System.Drawing.Point(403, 24)
        Me.LayoutControlItem10.MaxSize = New System.Drawing.Size(41, 32)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(41, 26)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(41, 32)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'lblSN
        '
        Me.lblSN.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.lblSN.AppearanceItemCaption.Options.UseFont = True
        Me.lblSN.Control = Me.txtSN
        Me.lblSN.Location = New System.Drawing.Point(210, 24)
        Me.lblSN.MinSize = New System.Drawing.Size(79, 32)
        Me.lblSN.Name = "lblSN"
        Me.lblSN.Size = New System.Drawing.Size(193, 32)
        Me.lblSN.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lblSN.StartNewLine = True
        Me.lblSN.Text = "SN"
        Me.lblSN.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lblSN.TextSize = New System.Drawing.Size(20, 19)
        Me.lblSN.TextToControlDistance = 5
        '
        'lblOpsegOd
        '
        Me.lblOpsegOd.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.lblOpsegOd.AppearanceItemCaption.Options.UseFont = True
        Me.lblOpsegOd.Control = Me.txtMerniOpseg
        Me.lblOpsegOd.Location = New System.Drawing.Point(40, 344)
        Me.lblOpsegOd.MaxSize = New System.Drawing.Size(0, 32)
        Me.lblOpsegOd.MinSize = New System.Drawing.Size(170, 32)
        Me.lblOpsegOd.Name = "lblOpsegOd"
        Me.lblOpsegOd.Size = New System.Drawing.Size(222, 32)
        Me.lblOpsegOd.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lblOpsegOd.Tag = "84"
        Me.lblOpsegOd.Text = "Merni opseg od"
        Me.lblOpsegOd.TextSize = New System.Drawing.Size(113, 19)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.LayoutControlItem2.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem2.Control = Me.leLokacija
        Me.LayoutControlItem2.Location = New System.Drawing.Point(40, 376)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(0, 32)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(170, 32)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(404, 32)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Tag = "70"
        Me.LayoutControlItem2.Text = "Lokacija vage"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(113, 21)
        '
        'lblOpsegDo
        '
        Me.lblOpsegDo.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.lblOpsegDo.AppearanceItemCaption.Options.UseFont = True
        Me.lblOpsegDo.Control = Me.txtOpsegDo
        Me.lblOpsegDo.Location = New System.Drawing.Point(262, 344)
        Me.lblOpsegDo.MaxSize = New System.Drawing.Size(0, 32)
        Me.lblOpsegDo.MinSize = New System.Drawing.Size(79, 32)
        Me.lblOpsegDo.Name = "lblOpsegDo"
        Me.lblOpsegDo.Size = New System.Drawing.Size(182, 32)
        Me.lblOpsegDo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lblOpsegDo.Tag = "87"
        Me.lblOpsegDo.Text = "Do"
        Me.lblOpsegDo.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lblOpsegDo.TextSize = New System.Drawing.Size(20, 19)
        Me.lblOpsegDo.TextToControlDistance = 5
        '
        'lcEksterniDisplej
        '
        Me.lcEksterniDisplej.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.lcEksterniDisplej.AppearanceItemCaption.Options.UseFont = True
        Me.lcEksterniDisplej.Control = Me.leEksterniDisplej
        Me.lcEksterniDisplej.Location = New System.Drawing.Point(40, 408)
        Me.lcEksterniDisplej.MaxSize = New System.Drawing.Size(0, 32)
        Me.lcEksterniDisplej.MinSize = New System.Drawing.Size(170, 32)
        Me.lcEksterniDisplej.Name = "lcEksterniDisplej"
        Me.lcEksterniDisplej.Size = New System.Drawing.Size(404, 32)
        Me.lcEksterniDisplej.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcEksterniDisplej.Tag = "113"
        Me.lcEksterniDisplej.Text = "Eksterni diplej"
        Me.lcEksterniDisplej.TextSize = New System.Drawing.Size(113, 21)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.chkAktivna
        Me.LayoutControlItem4.Location = New System.Drawing.Point(40, 469)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(404, 29)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(444, 24)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(10, 503)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.chkDisplejSeKoristi
        Me.LayoutControlItem3.Location = New System.Drawing.Point(40, 440)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(404, 29)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.chkPretovar
        Me.LayoutControlItem5.Location = New System.Drawing.Point(40, 498)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(404, 29)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.LayoutControlItem6.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem6.Control = Me.chkKontinualan
        Me.LayoutControlItem6.ControlAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.LayoutControlItem6.Location = New System.Drawing.Point(40, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(404, 24)
        Me.LayoutControlItem6.Text = "Stalan prenos"
        Me.LayoutControlItem6.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(113, 19)
        Me.LayoutControlItem6.TrimClientAreaToControl = False
        '
        'frmPodesavanjeVaga
        '
        Me.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.BackwardDiagonal
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(876, 570)
        Me.Controls.Add(Me.LayoutPodaci)
        Me.Location = New System.Drawing.Point(0, 0)
        Me.LookAndFeel.TouchUIMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "frmPodesavanjeVaga"
        Me.Tag = "132"
        Me.Text = "Podešavanja"
        Me.Controls.SetChildIndex(Me.btnNovi, 0)
        Me.Controls.SetChildIndex(Me.btnSnimi, 0)
        Me.Controls.SetChildIndex(Me.btnStampa, 0)
        Me.Controls.SetChildIndex(Me.btnZatvori, 0)
        Me.Controls.SetChildIndex(Me.LayoutPodaci, 0)
        CType(Me.LayoutPodaci, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutPodaci.ResumeLayout(False)
        CType(Me.chkKontinualan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPretovar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDisplejSeKoristi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAktivna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.leEksterniDisplej.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOpsegDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.leLokacija.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMerniOpseg.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNaziv.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdVage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.leModelGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.leModel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lePort.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUzorkovanje.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdresaVage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.lblModel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPort, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblUzorkovanje, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblAdresaVage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblBrojStopBitova, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblBrojBitova, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblParnost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblBrzina, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblOpsegOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblOpsegDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcEksterniDisplej, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutPodaci As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents grdVage As DevExpress.XtraGrid.GridControl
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
    Friend WithEvents leModel As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblModel As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colPoreskaStopa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lePort As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents txtUzorkovanje As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAdresaVage As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblPort As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblUzorkovanje As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblAdresaVage As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblBrojStopBitova As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblBrojBitova As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblParnost As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblBrzina As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnSerijskiBroj As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtSN As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblSN As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtMerniOpseg As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblOpsegOd As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents leModelGrid As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents leParnost As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents leLokacija As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtOpsegDo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblOpsegDo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtBrojStopBitova As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents leEksterniDisplej As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lcEksterniDisplej As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkAktivna As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkDisplejSeKoristi As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents leBrzina As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents txtBrojBitova As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents chkPretovar As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkKontinualan As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem

End Class
