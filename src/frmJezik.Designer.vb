<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmJezik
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmJezik))
        Me.lcLokalizacija = New DevExpress.XtraLayout.LayoutControl()
        Me.grdJezik = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colIDKontrole = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.JezikFK = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNazivKontrole = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOsnovni = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFraza = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtIzabraniJezik = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblIzabraniJezik = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.lcLokalizacija, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcLokalizacija.SuspendLayout()
        CType(Me.grdJezik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIzabraniJezik.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblIzabraniJezik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.btnStampa.Visible = False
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
        Me.btnNovi.Visible = False
        '
        'lcLokalizacija
        '
        Me.lcLokalizacija.AllowCustomization = False
        Me.lcLokalizacija.Controls.Add(Me.grdJezik)
        Me.lcLokalizacija.Controls.Add(Me.txtIzabraniJezik)
        Me.lcLokalizacija.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcLokalizacija.Location = New System.Drawing.Point(0, 0)
        Me.lcLokalizacija.Name = "lcLokalizacija"
        Me.lcLokalizacija.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(436, 336, 450, 400)
        Me.lcLokalizacija.Root = Me.LayoutControlGroup1
        Me.lcLokalizacija.Size = New System.Drawing.Size(876, 483)
        Me.lcLokalizacija.TabIndex = 4
        Me.lcLokalizacija.Text = "LayoutControl1"
        '
        'grdJezik
        '
        Me.grdJezik.Location = New System.Drawing.Point(30, 69)
        Me.grdJezik.MainView = Me.GridView1
        Me.grdJezik.Name = "grdJezik"
        Me.grdJezik.Size = New System.Drawing.Size(816, 402)
        Me.grdJezik.TabIndex = 4
        Me.grdJezik.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.GridView1.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView1.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.GridView1.Appearance.Row.Options.UseFont = True
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colIDKontrole, Me.JezikFK, Me.colNazivKontrole, Me.colOsnovni, Me.colFraza})
        Me.GridView1.GridControl = Me.grdJezik
        Me.GridView1.Name = "GridView1"
        Me.GridView1.NewItemRowText = "Klikni ovde da dodaš novi red"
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
        Me.GridView1.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Top
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowDetailButtons = False
        Me.GridView1.OptionsView.ShowGroupExpandCollapseButtons = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colIDKontrole, DevExpress.Data.ColumnSortOrder.Descending)})
        '
        'colIDKontrole
        '
        Me.colIDKontrole.AppearanceCell.Options.UseTextOptions = True
        Me.colIDKontrole.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colIDKontrole.Caption = "ID Kontrole"
        Me.colIDKontrole.FieldName = "IDKontrole"
        Me.colIDKontrole.Name = "colIDKontrole"
        Me.colIDKontrole.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        Me.colIDKontrole.Tag = "29"
        Me.colIDKontrole.Visible = True
        Me.colIDKontrole.VisibleIndex = 0
        Me.colIDKontrole.Width = 79
        '
        'JezikFK
        '
        Me.JezikFK.Caption = "JezikFK"
        Me.JezikFK.FieldName = "JezikFK"
        Me.JezikFK.Name = "JezikFK"
        '
        'colNazivKontrole
        '
        Me.colNazivKontrole.Caption = "Naziv kontrole"
        Me.colNazivKontrole.FieldName = "NazivKontrole"
        Me.colNazivKontrole.Name = "colNazivKontrole"
        Me.colNazivKontrole.Tag = "30"
        Me.colNazivKontrole.Visible = True
        Me.colNazivKontrole.VisibleIndex = 1
        Me.colNazivKontrole.Width = 128
        '
        'colOsnovni
        '
        Me.colOsnovni.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.colOsnovni.AppearanceCell.Options.UseBackColor = True
        Me.colOsnovni.Caption = "Osnovni jezik"
        Me.colOsnovni.FieldName = "Osnovni"
        Me.colOsnovni.Name = "colOsnovni"
        Me.colOsnovni.OptionsColumn.AllowEdit = False
        Me.colOsnovni.OptionsColumn.AllowFocus = False
        Me.colOsnovni.Tag = "48"
        Me.colOsnovni.Visible = True
        Me.colOsnovni.VisibleIndex = 2
        Me.colOsnovni.Width = 281
        '
        'colFraza
        '
        Me.colFraza.Caption = "Izabrani jezik"
        Me.colFraza.FieldName = "Fraza"
        Me.colFraza.Name = "colFraza"
        Me.colFraza.Tag = "31"
        Me.colFraza.UnboundType = DevExpress.Data.UnboundColumnType.[Object]
        Me.colFraza.Visible = True
        Me.colFraza.VisibleIndex = 3
        Me.colFraza.Width = 334
        '
        'txtIzabraniJezik
        '
        Me.txtIzabraniJezik.Location = New System.Drawing.Point(203, 27)
        Me.txtIzabraniJezik.Name = "txtIzabraniJezik"
        Me.txtIzabraniJezik.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!, System.Drawing.FontStyle.Bold)
        Me.txtIzabraniJezik.Properties.Appearance.Options.UseFont = True
        Me.txtIzabraniJezik.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIzabraniJezik.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIzabraniJezik.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.White
        Me.txtIzabraniJezik.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.txtIzabraniJezik.Properties.ReadOnly = True
        Me.txtIzabraniJezik.Size = New System.Drawing.Size(167, 28)
        Me.txtIzabraniJezik.StyleController = Me.lcLokalizacija
        Me.txtIzabraniJezik.TabIndex = 5
        Me.txtIzabraniJezik.TabStop = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "Root"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.LayoutControlItem1, Me.lblIzabraniJezik, Me.EmptySpaceItem5, Me.EmptySpaceItem1})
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
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(18, 463)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(838, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(18, 463)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(18, 0)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 15)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 15)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(820, 15)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.grdJezik
        Me.LayoutControlItem1.Location = New System.Drawing.Point(18, 57)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(820, 406)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'lblIzabraniJezik
        '
        Me.lblIzabraniJezik.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.lblIzabraniJezik.AppearanceItemCaption.Options.UseFont = True
        Me.lblIzabraniJezik.Control = Me.txtIzabraniJezik
        Me.lblIzabraniJezik.CustomizationFormText = "Izabrani jezik za izmenu"
        Me.lblIzabraniJezik.Location = New System.Drawing.Point(18, 15)
        Me.lblIzabraniJezik.Name = "lblIzabraniJezik"
        Me.lblIzabraniJezik.Size = New System.Drawing.Size(344, 32)
        Me.lblIzabraniJezik.Tag = "69"
        Me.lblIzabraniJezik.Text = "Izabrani jezik za izmenu"
        Me.lblIzabraniJezik.TextSize = New System.Drawing.Size(170, 19)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(18, 47)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(820, 10)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(362, 15)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(476, 32)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'frmJezik
        '
        Me.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.BackwardDiagonal
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(876, 534)
        Me.Controls.Add(Me.lcLokalizacija)
        Me.Location = New System.Drawing.Point(0, 0)
        Me.LookAndFeel.TouchUIMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "frmJezik"
        Me.Tag = "127"
        Me.Text = "Lokalizacija"
        Me.Controls.SetChildIndex(Me.btnNovi, 0)
        Me.Controls.SetChildIndex(Me.btnSnimi, 0)
        Me.Controls.SetChildIndex(Me.btnStampa, 0)
        Me.Controls.SetChildIndex(Me.btnZatvori, 0)
        Me.Controls.SetChildIndex(Me.lcLokalizacija, 0)
        CType(Me.lcLokalizacija, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcLokalizacija.ResumeLayout(False)
        CType(Me.grdJezik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIzabraniJezik.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblIzabraniJezik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lcLokalizacija As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents grdJezik As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colIDKontrole As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNazivKontrole As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFraza As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents JezikFK As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOsnovni As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtIzabraniJezik As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblIzabraniJezik As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
End Class
