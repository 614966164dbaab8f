<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmVozaci
    Inherits Braroza.frmOsnovna

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVozaci))
        Me.lcOsnovniRaspored = New DevExpress.XtraLayout.LayoutControl()
        Me.grdVozaci = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPrezimeIIme = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLKBroj = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBrojVozila = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtBrojVozila = New DevExpress.XtraEditors.TextEdit()
        Me.txtLKBroj = New DevExpress.XtraEditors.TextEdit()
        Me.txtImeIPrezime = New DevExpress.XtraEditors.TextEdit()
        Me.txtID = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.btnObrisi = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.lcOsnovniRaspored, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcOsnovniRaspored.SuspendLayout()
        CType(Me.grdVozaci, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBrojVozila.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLKBroj.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImeIPrezime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnSnimi
        '
        Me.btnSnimi.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.btnSnimi.Appearance.Options.UseFont = True
        Me.btnSnimi.ImageOptions.Image = CType(resources.GetObject("btnSnimi.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSnimi.Location = New System.Drawing.Point(9, 407)
        Me.btnSnimi.LookAndFeel.SkinName = "Pumpkin"
        Me.btnSnimi.LookAndFeel.UseDefaultLookAndFeel = False
        '
        'btnStampa
        '
        Me.btnStampa.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.btnStampa.Appearance.Options.UseFont = True
        Me.btnStampa.ImageOptions.Image = CType(resources.GetObject("btnStampa.ImageOptions.Image"), System.Drawing.Image)
        Me.btnStampa.Location = New System.Drawing.Point(155, 407)
        Me.btnStampa.LookAndFeel.SkinName = "Pumpkin"
        Me.btnStampa.LookAndFeel.UseDefaultLookAndFeel = False
        '
        'btnZatvori
        '
        Me.btnZatvori.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.btnZatvori.Appearance.Options.UseFont = True
        Me.btnZatvori.ImageOptions.Image = CType(resources.GetObject("btnZatvori.ImageOptions.Image"), System.Drawing.Image)
        Me.btnZatvori.Location = New System.Drawing.Point(652, 407)
        Me.btnZatvori.LookAndFeel.SkinName = "Pumpkin"
        Me.btnZatvori.LookAndFeel.UseDefaultLookAndFeel = False
        '
        'btnNovi
        '
        Me.btnNovi.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.btnNovi.Appearance.Options.UseFont = True
        Me.btnNovi.Enabled = True
        Me.btnNovi.ImageOptions.Image = CType(resources.GetObject("btnNovi.ImageOptions.Image"), System.Drawing.Image)
        Me.btnNovi.Location = New System.Drawing.Point(301, 407)
        Me.btnNovi.LookAndFeel.SkinName = "Pumpkin"
        Me.btnNovi.LookAndFeel.UseDefaultLookAndFeel = False
        '
        'lcOsnovniRaspored
        '
        Me.lcOsnovniRaspored.Controls.Add(Me.grdVozaci)
        Me.lcOsnovniRaspored.Controls.Add(Me.txtBrojVozila)
        Me.lcOsnovniRaspored.Controls.Add(Me.txtLKBroj)
        Me.lcOsnovniRaspored.Controls.Add(Me.txtImeIPrezime)
        Me.lcOsnovniRaspored.Controls.Add(Me.txtID)
        Me.lcOsnovniRaspored.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcOsnovniRaspored.Location = New System.Drawing.Point(0, 0)
        Me.lcOsnovniRaspored.Name = "lcOsnovniRaspored"
        Me.lcOsnovniRaspored.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(790, 120, 650, 400)
        Me.lcOsnovniRaspored.Root = Me.LayoutControlGroup1
        Me.lcOsnovniRaspored.Size = New System.Drawing.Size(800, 399)
        Me.lcOsnovniRaspored.TabIndex = 5
        Me.lcOsnovniRaspored.Text = "LayoutControl1"
        '
        'grdVozaci
        '
        Me.grdVozaci.Location = New System.Drawing.Point(396, 35)
        Me.grdVozaci.MainView = Me.GridView1
        Me.grdVozaci.Name = "grdVozaci"
        Me.grdVozaci.Size = New System.Drawing.Size(356, 328)
        Me.grdVozaci.TabIndex = 8
        Me.grdVozaci.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.GridView1.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView1.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.GridView1.Appearance.Row.Options.UseFont = True
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colID, Me.colPrezimeIIme, Me.colLKBroj, Me.colBrojVozila})
        Me.GridView1.GridControl = Me.grdVozaci
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsNavigation.AutoFocusNewRow = True
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowIndicator = False
        '
        'colID
        '
        Me.colID.Caption = "ID"
        Me.colID.FieldName = "ID"
        Me.colID.Name = "colID"
        '
        'colPrezimeIIme
        '
        Me.colPrezimeIIme.Caption = "Ime i prezime"
        Me.colPrezimeIIme.FieldName = "PrezimeIIme"
        Me.colPrezimeIIme.Name = "colPrezimeIIme"
        Me.colPrezimeIIme.Tag = "71"
        Me.colPrezimeIIme.Visible = True
        Me.colPrezimeIIme.VisibleIndex = 0
        '
        'colLKBroj
        '
        Me.colLKBroj.Caption = "Broj lične karte"
        Me.colLKBroj.FieldName = "LKBroj"
        Me.colLKBroj.Name = "colLKBroj"
        Me.colLKBroj.Tag = "73"
        Me.colLKBroj.Visible = True
        Me.colLKBroj.VisibleIndex = 1
        '
        'colBrojVozila
        '
        Me.colBrojVozila.Caption = "Broj vozila"
        Me.colBrojVozila.FieldName = "BrojVozila"
        Me.colBrojVozila.Name = "colBrojVozila"
        Me.colBrojVozila.Tag = "89"
        Me.colBrojVozila.Visible = True
        Me.colBrojVozila.VisibleIndex = 2
        '
        'txtBrojVozila
        '
        Me.txtBrojVozila.EnterMoveNextControl = True
        Me.txtBrojVozila.Location = New System.Drawing.Point(165, 131)
        Me.txtBrojVozila.Name = "txtBrojVozila"
        Me.txtBrojVozila.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.txtBrojVozila.Properties.Appearance.Options.UseFont = True
        Me.txtBrojVozila.Properties.MaxLength = 20
        Me.txtBrojVozila.Size = New System.Drawing.Size(207, 28)
        Me.txtBrojVozila.StyleController = Me.lcOsnovniRaspored
        Me.txtBrojVozila.TabIndex = 7
        '
        'txtLKBroj
        '
        Me.txtLKBroj.EnterMoveNextControl = True
        Me.txtLKBroj.Location = New System.Drawing.Point(165, 99)
        Me.txtLKBroj.Name = "txtLKBroj"
        Me.txtLKBroj.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.txtLKBroj.Properties.Appearance.Options.UseFont = True
        Me.txtLKBroj.Properties.MaxLength = 15
        Me.txtLKBroj.Size = New System.Drawing.Size(207, 28)
        Me.txtLKBroj.StyleController = Me.lcOsnovniRaspored
        Me.txtLKBroj.TabIndex = 6
        '
        'txtImeIPrezime
        '
        Me.txtImeIPrezime.EnterMoveNextControl = True
        Me.txtImeIPrezime.Location = New System.Drawing.Point(165, 67)
        Me.txtImeIPrezime.Name = "txtImeIPrezime"
        Me.txtImeIPrezime.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.txtImeIPrezime.Properties.Appearance.Options.UseFont = True
        Me.txtImeIPrezime.Properties.MaxLength = 40
        Me.txtImeIPrezime.Size = New System.Drawing.Size(207, 28)
        Me.txtImeIPrezime.StyleController = Me.lcOsnovniRaspored
        Me.txtImeIPrezime.TabIndex = 5
        '
        'txtID
        '
        Me.txtID.Enabled = False
        Me.txtID.Location = New System.Drawing.Point(165, 35)
        Me.txtID.Name = "txtID"
        Me.txtID.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.txtID.Properties.Appearance.Options.UseFont = True
        Me.txtID.Size = New System.Drawing.Size(207, 28)
        Me.txtID.StyleController = Me.lcOsnovniRaspored
        Me.txtID.TabIndex = 4
        Me.txtID.TabStop = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "Root"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.EmptySpaceItem5, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.EmptySpaceItem1, Me.EmptySpaceItem6})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(800, 399)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(38, 379)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(744, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(36, 379)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(38, 0)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(706, 23)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(38, 355)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(706, 24)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.LayoutControlItem1.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem1.Control = Me.txtID
        Me.LayoutControlItem1.Location = New System.Drawing.Point(38, 23)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(326, 32)
        Me.LayoutControlItem1.Text = "ID"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(112, 21)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.LayoutControlItem2.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem2.Control = Me.txtImeIPrezime
        Me.LayoutControlItem2.Location = New System.Drawing.Point(38, 55)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(326, 32)
        Me.LayoutControlItem2.Tag = "71"
        Me.LayoutControlItem2.Text = "Ime i prezime"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(112, 21)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.LayoutControlItem3.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem3.Control = Me.txtLKBroj
        Me.LayoutControlItem3.Location = New System.Drawing.Point(38, 87)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(326, 32)
        Me.LayoutControlItem3.Tag = "73"
        Me.LayoutControlItem3.Text = "Broj lične karte"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(112, 21)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.LayoutControlItem4.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem4.Control = Me.txtBrojVozila
        Me.LayoutControlItem4.Location = New System.Drawing.Point(38, 119)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(0, 32)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(153, 32)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(326, 32)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Tag = "89"
        Me.LayoutControlItem4.Text = "Broj vozila"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(112, 21)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.grdVozaci
        Me.LayoutControlItem5.Location = New System.Drawing.Point(384, 23)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(360, 332)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(364, 23)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(20, 24)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(20, 332)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(38, 151)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(326, 204)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'btnObrisi
        '
        Me.btnObrisi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnObrisi.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.btnObrisi.Appearance.Options.UseFont = True
        Me.btnObrisi.ImageOptions.Image = CType(resources.GetObject("btnObrisi.ImageOptions.Image"), System.Drawing.Image)
        Me.btnObrisi.Location = New System.Drawing.Point(506, 407)
        Me.btnObrisi.Name = "btnObrisi"
        Me.btnObrisi.Size = New System.Drawing.Size(140, 35)
        Me.btnObrisi.TabIndex = 7
        Me.btnObrisi.TabStop = False
        Me.btnObrisi.Tag = "227"
        Me.btnObrisi.Text = "Obriši"
        Me.btnObrisi.Visible = False
        '
        'frmVozaci
        '
        Me.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.BackwardDiagonal
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.Controls.Add(Me.btnObrisi)
        Me.Controls.Add(Me.lcOsnovniRaspored)
        Me.Location = New System.Drawing.Point(0, 0)
        Me.LookAndFeel.TouchUIMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "frmVozaci"
        Me.Text = "Unos i pregled podataka o vozačima"
        Me.Controls.SetChildIndex(Me.btnSnimi, 0)
        Me.Controls.SetChildIndex(Me.btnStampa, 0)
        Me.Controls.SetChildIndex(Me.btnZatvori, 0)
        Me.Controls.SetChildIndex(Me.btnNovi, 0)
        Me.Controls.SetChildIndex(Me.lcOsnovniRaspored, 0)
        Me.Controls.SetChildIndex(Me.btnObrisi, 0)
        CType(Me.lcOsnovniRaspored, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcOsnovniRaspored.ResumeLayout(False)
        CType(Me.grdVozaci, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBrojVozila.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLKBroj.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImeIPrezime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lcOsnovniRaspored As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents txtBrojVozila As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtLKBroj As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtImeIPrezime As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grdVozaci As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents btnObrisi As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrezimeIIme As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLKBroj As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBrojVozila As DevExpress.XtraGrid.Columns.GridColumn

End Class
