<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Poruka
    Inherits System.Windows.Forms.Form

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Poruka))
        Me.lblDole = New DevExpress.XtraEditors.LabelControl()
        Me.TabelaZaDugmice = New System.Windows.Forms.TableLayoutPanel()
        Me.btnDa = New DevExpress.XtraEditors.SimpleButton()
        Me.btnNe = New DevExpress.XtraEditors.SimpleButton()
        Me.lblPoruka = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lblDole
        '
        Me.lblDole.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.lblDole.Appearance.Options.UseBackColor = True
        Me.lblDole.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblDole.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblDole.Location = New System.Drawing.Point(0, 201)
        Me.lblDole.Name = "lblDole"
        Me.lblDole.Size = New System.Drawing.Size(404, 49)
        Me.lblDole.TabIndex = 1
        '
        'TabelaZaDugmice
        '
        Me.TabelaZaDugmice.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabelaZaDugmice.ColumnCount = 2
        Me.TabelaZaDugmice.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TabelaZaDugmice.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TabelaZaDugmice.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TabelaZaDugmice.ForeColor = System.Drawing.Color.Transparent
        Me.TabelaZaDugmice.Location = New System.Drawing.Point(171, 207)
        Me.TabelaZaDugmice.Margin = New System.Windows.Forms.Padding(0)
        Me.TabelaZaDugmice.Name = "TabelaZaDugmice"
        Me.TabelaZaDugmice.RowCount = 1
        Me.TabelaZaDugmice.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TabelaZaDugmice.Size = New System.Drawing.Size(221, 38)
        Me.TabelaZaDugmice.TabIndex = 2
        '
        'btnDa
        '
        Me.btnDa.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.btnDa.Appearance.Options.UseFont = True
        Me.btnDa.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnDa.ImageOptions.Image = CType(resources.GetObject("btnDa.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDa.Location = New System.Drawing.Point(1, 209)
        Me.btnDa.Name = "btnDa"
        Me.btnDa.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnDa.Size = New System.Drawing.Size(120, 30)
        Me.btnDa.TabIndex = 3
        Me.btnDa.Tag = ""
        Me.btnDa.Text = "SimpleButton1"
        '
        'btnNe
        '
        Me.btnNe.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.btnNe.Appearance.Options.UseFont = True
        Me.btnNe.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnNe.ImageOptions.Image = CType(resources.GetObject("btnNe.ImageOptions.Image"), System.Drawing.Image)
        Me.btnNe.Location = New System.Drawing.Point(1, 165)
        Me.btnNe.Name = "btnNe"
        Me.btnNe.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnNe.Size = New System.Drawing.Size(120, 30)
        Me.btnNe.TabIndex = 4
        Me.btnNe.Tag = ""
        Me.btnNe.Text = "SimpleButton2"
        '
        'lblPoruka
        '
        Me.lblPoruka.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPoruka.Location = New System.Drawing.Point(82, 51)
        Me.lblPoruka.Name = "lblPoruka"
        Me.lblPoruka.Size = New System.Drawing.Size(310, 132)
        Me.lblPoruka.TabIndex = 7
        '
        'Poruka
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(404, 250)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnDa)
        Me.Controls.Add(Me.lblPoruka)
        Me.Controls.Add(Me.btnNe)
        Me.Controls.Add(Me.TabelaZaDugmice)
        Me.Controls.Add(Me.lblDole)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Poruka"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents lblDole As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TabelaZaDugmice As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnDa As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNe As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblPoruka As System.Windows.Forms.Label
End Class
