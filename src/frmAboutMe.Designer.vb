<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAboutMe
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAboutMe))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblArgMail = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.lblArgWeb = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.lblTel = New DevExpress.XtraEditors.LabelControl()
        Me.lblID = New DevExpress.XtraEditors.LabelControl()
        Me.lblVersion = New DevExpress.XtraEditors.LabelControl()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblProgramAdi = New DevExpress.XtraEditors.LabelControl()
        Me.lblLorrovan = New System.Windows.Forms.Label()
        Me.HyperLinkEdit1 = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.HyperLinkEdit2 = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.lblArgMail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblArgWeb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HyperLinkEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HyperLinkEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.lblArgMail, 2, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.lblArgWeb, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.lblTel, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.lblID, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblVersion, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.PictureBox1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblProgramAdi, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblLorrovan, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.HyperLinkEdit1, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.HyperLinkEdit2, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.cmdClose, 2, 7)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 8
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.40132!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 13.37266!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 22.63065!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 22.63065!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 64.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 13.48235!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 13.48235!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(555, 259)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'lblArgMail
        '
        Me.lblArgMail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lblArgMail.EditValue = "mailto:info@softworks.example"
        Me.lblArgMail.Location = New System.Drawing.Point(336, 201)
        Me.lblArgMail.Name = "lblArgMail"
        Me.lblArgMail.Properties.AccessibleRole = System.Windows.Forms.AccessibleRole.Link
        Me.lblArgMail.Properties.AllowFocused = False
        Me.lblArgMail.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblArgMail.Properties.Appearance.Options.UseBackColor = True
        Me.lblArgMail.Properties.Appearance.Options.UseTextOptions = True
        Me.lblArgMail.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblArgMail.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblArgMail.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblArgMail.Properties.BrowserWindowStyle = System.Diagnostics.ProcessWindowStyle.Maximized
        Me.lblArgMail.Properties.Caption = "info@softworks.example"
        Me.lblArgMail.Size = New System.Drawing.Size(216, 18)
        Me.lblArgMail.TabIndex = 23
        Me.lblArgMail.TabStop = False
        '
        'lblArgWeb
        '
        Me.lblArgWeb.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lblArgWeb.EditValue = "http://www.softworks.example"
        Me.lblArgWeb.Location = New System.Drawing.Point(114, 201)
        Me.lblArgWeb.Name = "lblArgWeb"
        Me.lblArgWeb.Properties.AllowFocused = False
        Me.lblArgWeb.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblArgWeb.Properties.Appearance.Options.UseBackColor = True
        Me.lblArgWeb.Properties.Appearance.Options.UseTextOptions = True
        Me.lblArgWeb.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblArgWeb.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblArgWeb.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblArgWeb.Properties.BrowserWindowStyle = System.Diagnostics.ProcessWindowStyle.Maximized
        Me.lblArgWeb.Properties.Caption = "www.softworks.example"
        Me.lblArgWeb.Size = New System.Drawing.Size(216, 18)
        Me.lblArgWeb.TabIndex = 22
        Me.lblArgWeb.TabStop = False
        '
        'lblTel
        '
        Me.lblTel.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblTel.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblTel.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblTel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.TableLayoutPanel1.SetColumnSpan(Me.lblTel, 2)
        Me.lblTel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTel.Location = New System.Drawing.Point(114, 180)
        Me.lblTel.Name = "lblTel"
        Me.lblTel.Size = New System.Drawing.Size(438, 15)
        Me.lblTel.TabIndex = 21
        Me.lblTel.Text = "Tel. : +90 000 000 00 00        Fax: +90 000 000 00 01"
        Me.lblTel.UseMnemonic = False
        '
        'lblID
        '
        Me.lblID.Appearance.BackColor = System.Drawing.Color.White
        Me.lblID.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblID.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblID.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.BackwardDiagonal
        Me.lblID.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblID.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblID.AutoEllipsis = True
        Me.lblID.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblID.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.TableLayoutPanel1.SetColumnSpan(Me.lblID, 2)
        Me.lblID.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblID.Location = New System.Drawing.Point(114, 46)
        Me.lblID.Name = "lblID"
        Me.lblID.Padding = New System.Windows.Forms.Padding(5)
        Me.lblID.Size = New System.Drawing.Size(438, 29)
        Me.lblID.TabIndex = 18
        Me.lblID.Text = "ÖRNEK BOYA LTD. ŞTİ."
        '
        'lblVersion
        '
        Me.lblVersion.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblVersion.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblVersion.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblVersion.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblVersion.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.TableLayoutPanel1.SetColumnSpan(Me.lblVersion, 2)
        Me.lblVersion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblVersion.Location = New System.Drawing.Point(114, 25)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(438, 15)
        Me.lblVersion.TabIndex = 17
        Me.lblVersion.Text = "Sürüm 1.0.0"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.TableLayoutPanel1.SetRowSpan(Me.PictureBox1, 8)
        Me.PictureBox1.Size = New System.Drawing.Size(105, 253)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 6
        Me.PictureBox1.TabStop = False
        '
        'lblProgramAdi
        '
        Me.lblProgramAdi.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblProgramAdi.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblProgramAdi.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblProgramAdi.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblProgramAdi.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.TableLayoutPanel1.SetColumnSpan(Me.lblProgramAdi, 2)
        Me.lblProgramAdi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblProgramAdi.Location = New System.Drawing.Point(114, 3)
        Me.lblProgramAdi.Name = "lblProgramAdi"
        Me.lblProgramAdi.Size = New System.Drawing.Size(438, 16)
        Me.lblProgramAdi.TabIndex = 16
        Me.lblProgramAdi.Text = "Rennono"
        '
        'lblLorrovan
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.lblLorrovan, 2)
        Me.lblLorrovan.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblLorrovan.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblLorrovan.ForeColor = System.Drawing.Color.White
        Me.lblLorrovan.Image = CType(resources.GetObject("lblLorrovan.Image"), System.Drawing.Image)
        Me.lblLorrovan.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblLorrovan.Location = New System.Drawing.Point(111, 128)
        Me.lblLorrovan.Margin = New System.Windows.Forms.Padding(0, 15, 0, 0)
        Me.lblLorrovan.Name = "lblLorrovan"
        Me.lblLorrovan.Size = New System.Drawing.Size(444, 49)
        Me.lblLorrovan.TabIndex = 20
        Me.lblLorrovan.Text = "P-Color Matching System is Powered by"
        Me.lblLorrovan.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblLorrovan.UseMnemonic = False
        '
        'HyperLinkEdit1
        '
        Me.HyperLinkEdit1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.HyperLinkEdit1.EditValue = "http://www.colorink.example"
        Me.HyperLinkEdit1.Location = New System.Drawing.Point(114, 81)
        Me.HyperLinkEdit1.Name = "HyperLinkEdit1"
        Me.HyperLinkEdit1.Properties.AllowFocused = False
        Me.HyperLinkEdit1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.HyperLinkEdit1.Properties.Appearance.Options.UseBackColor = True
        Me.HyperLinkEdit1.Properties.Appearance.Options.UseTextOptions = True
        Me.HyperLinkEdit1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.HyperLinkEdit1.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.HyperLinkEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.HyperLinkEdit1.Properties.BrowserWindowStyle = System.Diagnostics.ProcessWindowStyle.Maximized
        Me.HyperLinkEdit1.Properties.Caption = "www.colorink.example"
        Me.HyperLinkEdit1.Size = New System.Drawing.Size(216, 18)
        Me.HyperLinkEdit1.TabIndex = 22
        Me.HyperLinkEdit1.TabStop = False
        '
        'HyperLinkEdit2
        '
        Me.HyperLinkEdit2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.HyperLinkEdit2.EditValue = "mailto:office@colorink.example"
        Me.HyperLinkEdit2.Location = New System.Drawing.Point(336, 81)
        Me.HyperLinkEdit2.Name = "HyperLinkEdit2"
        Me.HyperLinkEdit2.Properties.AccessibleRole = System.Windows.Forms.AccessibleRole.Link
        Me.HyperLinkEdit2.Properties.AllowFocused = False
        Me.HyperLinkEdit2.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.HyperLinkEdit2.Properties.Appearance.Options.UseBackColor = True
        Me.HyperLinkEdit2.Properties.Appearance.Options.UseTextOptions = True
        Me.HyperLinkEdit2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.HyperLinkEdit2.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.HyperLinkEdit2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.HyperLinkEdit2.Properties.BrowserWindowStyle = System.Diagnostics.ProcessWindowStyle.Maximized
        Me.HyperLinkEdit2.Properties.Caption = "office@colorink.example"
        Me.HyperLinkEdit2.Size = New System.Drawing.Size(216, 18)
        Me.HyperLinkEdit2.TabIndex = 23
        Me.HyperLinkEdit2.TabStop = False
        '
        'cmdClose
        '
        Me.cmdClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdClose.BackColor = System.Drawing.SystemColors.Control
        Me.cmdClose.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.cmdClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdClose.Location = New System.Drawing.Point(442, 226)
        Me.cmdClose.Margin = New System.Windows.Forms.Padding(3, 3, 5, 3)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(108, 30)
        Me.cmdClose.TabIndex = 24
        Me.cmdClose.Text = "C&lose"
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'frmAboutMe
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(555, 259)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAboutMe"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Hakkında"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.lblArgMail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblArgWeb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HyperLinkEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HyperLinkEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblProgramAdi As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblVersion As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblID As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblLorrovan As System.Windows.Forms.Label
    Friend WithEvents lblTel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblArgWeb As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents lblArgMail As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents HyperLinkEdit1 As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents HyperLinkEdit2 As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents cmdClose As System.Windows.Forms.Button
End Class
