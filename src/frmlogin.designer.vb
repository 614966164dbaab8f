<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLogin
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLogin))
        Me.txtSifra = New DevExpress.XtraEditors.TextEdit()
        Me.lblLozinka = New DevExpress.XtraEditors.LabelControl()
        Me.lblOpisPrijava = New DevExpress.XtraEditors.LabelControl()
        Me.SeparatorControl2 = New DevExpress.XtraEditors.SeparatorControl()
        Me.chkPrikaziLozinku = New DevExpress.XtraEditors.CheckEdit()
        Me.btnOdustani = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPrijava = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.txtSifra.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeparatorControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrikaziLozinku.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtSifra
        '
        Me.txtSifra.EnterMoveNextControl = True
        Me.txtSifra.Location = New System.Drawing.Point(45, 103)
        Me.txtSifra.Name = "txtSifra"
        Me.txtSifra.Properties.Appearance.Options.UseTextOptions = True
        Me.txtSifra.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtSifra.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtSifra.Size = New System.Drawing.Size(244, 20)
        Me.txtSifra.TabIndex = 1
        '
        'lblLozinka
        '
        Me.lblLozinka.Appearance.Image = CType(resources.GetObject("lblLozinka.Appearance.Image"), System.Drawing.Image)
        Me.lblLozinka.Appearance.Options.UseImage = True
        Me.lblLozinka.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblLozinka.Location = New System.Drawing.Point(47, 79)
        Me.lblLozinka.Name = "lblLozinka"
        Me.lblLozinka.Size = New System.Drawing.Size(64, 20)
        Me.lblLozinka.TabIndex = 0
        Me.lblLozinka.Tag = "22"
        Me.lblLozinka.Text = "LOZINKA"
        '
        'lblOpisPrijava
        '
        Me.lblOpisPrijava.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.lblOpisPrijava.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.lblOpisPrijava.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblOpisPrijava.Appearance.Options.UseFont = True
        Me.lblOpisPrijava.Appearance.Options.UseForeColor = True
        Me.lblOpisPrijava.Appearance.Options.UseImageAlign = True
        Me.lblOpisPrijava.Location = New System.Drawing.Point(32, 27)
        Me.lblOpisPrijava.Name = "lblOpisPrijava"
        Me.lblOpisPrijava.Size = New System.Drawing.Size(154, 18)
        Me.lblOpisPrijava.TabIndex = 6
        Me.lblOpisPrijava.Tag = "23"
        Me.lblOpisPrijava.Text = "PRIJAVA NA SISTEM"
        '
        'SeparatorControl2
        '
        Me.SeparatorControl2.Location = New System.Drawing.Point(2, 43)
        Me.SeparatorControl2.Name = "SeparatorControl2"
        Me.SeparatorControl2.Size = New System.Drawing.Size(322, 22)
        Me.SeparatorControl2.TabIndex = 5
        '
        'chkPrikaziLozinku
        '
        Me.chkPrikaziLozinku.Location = New System.Drawing.Point(209, 124)
        Me.chkPrikaziLozinku.Name = "chkPrikaziLozinku"
        Me.chkPrikaziLozinku.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.chkPrikaziLozinku.Properties.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.chkPrikaziLozinku.Properties.Appearance.Options.UseFont = True
        Me.chkPrikaziLozinku.Properties.Appearance.Options.UseForeColor = True
        Me.chkPrikaziLozinku.Properties.Caption = "Prikaži lozinku"
        Me.chkPrikaziLozinku.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.chkPrikaziLozinku.Size = New System.Drawing.Size(82, 19)
        Me.chkPrikaziLozinku.TabIndex = 4
        Me.chkPrikaziLozinku.TabStop = False
        Me.chkPrikaziLozinku.Tag = "21"
        '
        'btnOdustani
        '
        Me.btnOdustani.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.btnOdustani.Appearance.Options.UseForeColor = True
        Me.btnOdustani.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnOdustani.Location = New System.Drawing.Point(45, 161)
        Me.btnOdustani.Name = "btnOdustani"
        Me.btnOdustani.Size = New System.Drawing.Size(116, 23)
        Me.btnOdustani.TabIndex = 3
        Me.btnOdustani.TabStop = False
        Me.btnOdustani.Tag = "19"
        Me.btnOdustani.Text = "&Odustani"
        '
        'btnPrijava
        '
        Me.btnPrijava.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnPrijava.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.btnPrijava.Appearance.Options.UseFont = True
        Me.btnPrijava.Appearance.Options.UseForeColor = True
        Me.btnPrijava.Location = New System.Drawing.Point(173, 161)
        Me.btnPrijava.Name = "btnPrijava"
        Me.btnPrijava.Size = New System.Drawing.Size(116, 23)
        Me.btnPrijava.TabIndex = 2
        Me.btnPrijava.Tag = "20"
        Me.btnPrijava.Text = "&Prijava"
        '
        'frmLogin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnOdustani
        Me.ClientSize = New System.Drawing.Size(330, 199)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnPrijava)
        Me.Controls.Add(Me.btnOdustani)
        Me.Controls.Add(Me.chkPrikaziLozinku)
        Me.Controls.Add(Me.SeparatorControl2)
        Me.Controls.Add(Me.lblOpisPrijava)
        Me.Controls.Add(Me.lblLozinka)
        Me.Controls.Add(Me.txtSifra)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Glow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frmLogin"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmLogin"
        CType(Me.txtSifra.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SeparatorControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrikaziLozinku.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtSifra As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblLozinka As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblOpisPrijava As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SeparatorControl2 As DevExpress.XtraEditors.SeparatorControl
    Friend WithEvents chkPrikaziLozinku As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnOdustani As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPrijava As DevExpress.XtraEditors.SimpleButton

End Class
