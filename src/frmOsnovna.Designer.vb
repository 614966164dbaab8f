<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmOsnovna
    Inherits DevExpress.XtraEditors.XtraForm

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
        components = New ComponentModel.Container()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(frmOsnovna))
        DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(components)
        lblDole = New DevExpress.XtraEditors.LabelControl()
        btnSnimi = New DevExpress.XtraEditors.SimpleButton()
        btnStampa = New DevExpress.XtraEditors.SimpleButton()
        btnZatvori = New DevExpress.XtraEditors.SimpleButton()
        btnNovi = New DevExpress.XtraEditors.SimpleButton()
        SuspendLayout()
        ' 
        ' DefaultLookAndFeel1
        ' 
        DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2016 Colorful"
        ' 
        ' lblDole
        ' 
        lblDole.Appearance.BackColor = Color.FromArgb(CByte(1), CByte(115), CByte(199))
        lblDole.Appearance.Options.UseBackColor = True
        lblDole.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        lblDole.Dock = DockStyle.Bottom
        lblDole.Location = New Point(0, 483)
        lblDole.Name = "lblDole"
        lblDole.Size = New Size(876, 51)
        lblDole.TabIndex = 0
        ' 
        ' btnSnimi
        ' 
        btnSnimi.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        btnSnimi.Appearance.Font = New Font("Tahoma", 12F)
        btnSnimi.Appearance.Options.UseFont = True
        btnSnimi.ImageOptions.Image = CType(resources.GetObject("btnSnimi.ImageOptions.Image"), Image)
        btnSnimi.Location = New Point(9, 491)
        btnSnimi.LookAndFeel.SkinName = "Pumpkin"
        btnSnimi.LookAndFeel.UseDefaultLookAndFeel = False
        btnSnimi.Name = "btnSnimi"
        btnSnimi.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.False
        btnSnimi.ShowToolTips = False
        btnSnimi.Size = New Size(140, 35)
        btnSnimi.TabIndex = 1
        btnSnimi.TabStop = False
        btnSnimi.Tag = "4"
        btnSnimi.Text = "&Snimi"
        ' 
        ' btnStampa
        ' 
        btnStampa.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        btnStampa.Appearance.Font = New Font("Tahoma", 12F)
        btnStampa.Appearance.Options.UseFont = True
        btnStampa.Enabled = False
        btnStampa.ImageOptions.Image = CType(resources.GetObject("btnStampa.ImageOptions.Image"), Image)
        btnStampa.Location = New Point(155, 491)
        btnStampa.LookAndFeel.SkinName = "Pumpkin"
        btnStampa.LookAndFeel.UseDefaultLookAndFeel = False
        btnStampa.Name = "btnStampa"
        btnStampa.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.False
        btnStampa.ShowToolTips = False
        btnStampa.Size = New Size(140, 35)
        btnStampa.TabIndex = 2
        btnStampa.TabStop = False
        btnStampa.Tag = "5"
        btnStampa.Text = "&Odštampaj"
        ' 
        ' btnZatvori
        ' 
        btnZatvori.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        btnZatvori.Appearance.Font = New Font("Tahoma", 12F)
        btnZatvori.Appearance.Options.UseFont = True
        btnZatvori.ImageOptions.Image = CType(resources.GetObject("btnZatvori.ImageOptions.Image"), Image)
        btnZatvori.Location = New Point(728, 491)
        btnZatvori.LookAndFeel.SkinName = "Pumpkin"
        btnZatvori.LookAndFeel.UseDefaultLookAndFeel = False
        btnZatvori.Name = "btnZatvori"
        btnZatvori.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.False
        btnZatvori.ShowToolTips = False
        btnZatvori.Size = New Size(140, 35)
        btnZatvori.TabIndex = 3
        btnZatvori.TabStop = False
        btnZatvori.Tag = "6"
        btnZatvori.Text = "&Zatvori"
        ' 
        ' btnNovi
        ' 
        btnNovi.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        btnNovi.Appearance.Font = New Font("Tahoma", 12F)
        btnNovi.Appearance.Options.UseFont = True
        btnNovi.Enabled = False
        btnNovi.ImageOptions.Image = CType(resources.GetObject("btnNovi.ImageOptions.Image"), Image)
        btnNovi.Location = New Point(301, 491)
        btnNovi.LookAndFeel.SkinName = "Pumpkin"
        btnNovi.LookAndFeel.UseDefaultLookAndFeel = False
        btnNovi.Name = "btnNovi"
        btnNovi.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.False
        btnNovi.ShowToolTips = False
        btnNovi.Size = New Size(140, 35)
        btnNovi.TabIndex = 4
        btnNovi.TabStop = False
        btnNovi.Tag = "42"
        btnNovi.Text = "&Novi"
        ' 
        ' frmOsnovna
        ' 
        Appearance.GradientMode = Drawing2D.LinearGradientMode.BackwardDiagonal
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(876, 534)
        ControlBox = False
        Controls.Add(btnNovi)
        Controls.Add(btnZatvori)
        Controls.Add(btnStampa)
        Controls.Add(btnSnimi)
        Controls.Add(lblDole)
        FormBorderStyle = FormBorderStyle.None
        LookAndFeel.TouchUIMode = DevExpress.Utils.DefaultBoolean.False
        LookAndFeel.UseDefaultLookAndFeel = False
        MaximizeBox = False
        MinimizeBox = False
        Name = "frmOsnovna"
        ShowIcon = False
        ShowInTaskbar = False
        SizeGripStyle = SizeGripStyle.Hide
        StartPosition = FormStartPosition.CenterScreen
        Text = "frmOsnovna"
        WindowState = FormWindowState.Maximized
        ResumeLayout(False)
    End Sub

    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Protected WithEvents btnSnimi As DevExpress.XtraEditors.SimpleButton
    Protected WithEvents btnStampa As DevExpress.XtraEditors.SimpleButton
    Protected WithEvents btnZatvori As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblDole As DevExpress.XtraEditors.LabelControl
    Protected WithEvents btnNovi As DevExpress.XtraEditors.SimpleButton
End Class
