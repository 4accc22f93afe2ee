<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.anaEkran = New System.Windows.Forms.Panel
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.cmdExit = New System.Windows.Forms.Button
        Me.cmdDatabase = New System.Windows.Forms.Button
        Me.cmdSearch = New System.Windows.Forms.Button
        Me.cmdRecipes = New System.Windows.Forms.Button
        Me.cmdComponents = New System.Windows.Forms.Button
        Me.cmdColorSeriesMain = New System.Windows.Forms.Button
        Me.cmdSeriesMain = New System.Windows.Forms.Button
        Me.cmdBasesMain = New System.Windows.Forms.Button
        Me.cmdAbout = New System.Windows.Forms.Button
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 10
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 122.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 15.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 82.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 229.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 250.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 15.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.PictureBox1, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 7, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 8, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 3, 16)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel3, 4, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel4, 6, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.ComboBox1, 1, 15)
        Me.TableLayoutPanel1.Controls.Add(Me.cmdDatabase, 1, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.cmdSearch, 1, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.cmdRecipes, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.cmdComponents, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.cmdColorSeriesMain, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.cmdSeriesMain, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.cmdBasesMain, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.cmdAbout, 1, 13)
        Me.TableLayoutPanel1.Controls.Add(Me.cmdExit, 1, 14)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 18
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 61.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 17.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 15.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(984, 562)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'PictureBox1
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.PictureBox1, 4)
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(10, 10)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(224, 61)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label1, 2)
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.Location = New System.Drawing.Point(712, 20)
        Me.Label1.Margin = New System.Windows.Forms.Padding(3, 10, 3, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(259, 41)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "P-Color Matching System"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label2, 6)
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Location = New System.Drawing.Point(137, 71)
        Me.Label2.Margin = New System.Windows.Forms.Padding(0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(837, 17)
        Me.Label2.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Location = New System.Drawing.Point(137, 88)
        Me.Label3.Margin = New System.Windows.Forms.Padding(0)
        Me.Label3.Name = "Label3"
        Me.TableLayoutPanel1.SetRowSpan(Me.Label3, 13)
        Me.Label3.Size = New System.Drawing.Size(15, 449)
        Me.Label3.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Location = New System.Drawing.Point(959, 88)
        Me.Label4.Margin = New System.Windows.Forms.Padding(0)
        Me.Label4.Name = "Label4"
        Me.TableLayoutPanel1.SetRowSpan(Me.Label4, 13)
        Me.Label4.Size = New System.Drawing.Size(15, 449)
        Me.Label4.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label5, 6)
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Location = New System.Drawing.Point(137, 537)
        Me.Label5.Margin = New System.Windows.Forms.Padding(0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(837, 15)
        Me.Label5.TabIndex = 2
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel1.SetColumnSpan(Me.TableLayoutPanel3, 4)
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.anaEkran, 0, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(152, 88)
        Me.TableLayoutPanel3.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel1.SetRowSpan(Me.TableLayoutPanel3, 13)
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 449.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 449.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 449.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(807, 449)
        Me.TableLayoutPanel3.TabIndex = 5
        '
        'anaEkran
        '
        Me.anaEkran.BackColor = System.Drawing.Color.White
        Me.anaEkran.BackgroundImage = CType(resources.GetObject("anaEkran.BackgroundImage"), System.Drawing.Image)
        Me.anaEkran.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.anaEkran.Dock = System.Windows.Forms.DockStyle.Fill
        Me.anaEkran.Location = New System.Drawing.Point(3, 3)
        Me.anaEkran.Name = "anaEkran"
        Me.anaEkran.Padding = New System.Windows.Forms.Padding(3)
        Me.anaEkran.Size = New System.Drawing.Size(801, 443)
        Me.anaEkran.TabIndex = 4
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 3
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33332!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(466, 13)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 3
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33332!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(240, 55)
        Me.TableLayoutPanel4.TabIndex = 6
        '
        'ComboBox1
        '
        Me.ComboBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(11, 530)
        Me.ComboBox1.Margin = New System.Windows.Forms.Padding(1)
        Me.ComboBox1.Name = "ComboBox1"
        Me.TableLayoutPanel1.SetRowSpan(Me.ComboBox1, 2)
        Me.ComboBox1.Size = New System.Drawing.Size(120, 21)
        Me.ComboBox1.TabIndex = 7
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.cmdExit.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmdExit.FlatAppearance.BorderSize = 0
        Me.cmdExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdExit.Location = New System.Drawing.Point(11, 486)
        Me.cmdExit.Margin = New System.Windows.Forms.Padding(1, 1, 0, 1)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.cmdExit.Size = New System.Drawing.Size(121, 25)
        Me.cmdExit.TabIndex = 1
        Me.cmdExit.Text = "E&xit"
        Me.cmdExit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdExit.UseVisualStyleBackColor = False
        '
        'cmdDatabase
        '
        Me.cmdDatabase.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.cmdDatabase.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdDatabase.FlatAppearance.BorderSize = 0
        Me.cmdDatabase.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdDatabase.Location = New System.Drawing.Point(11, 251)
        Me.cmdDatabase.Margin = New System.Windows.Forms.Padding(1)
        Me.cmdDatabase.Name = "cmdDatabase"
        Me.cmdDatabase.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.cmdDatabase.Size = New System.Drawing.Size(120, 25)
        Me.cmdDatabase.TabIndex = 1
        Me.cmdDatabase.Text = "&Database"
        Me.cmdDatabase.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdDatabase.UseVisualStyleBackColor = False
        Me.cmdDatabase.Visible = True
        '
        'cmdSearch
        '
        Me.cmdSearch.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.cmdSearch.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdSearch.FlatAppearance.BorderSize = 0
        Me.cmdSearch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSearch.Location = New System.Drawing.Point(11, 224)
        Me.cmdSearch.Margin = New System.Windows.Forms.Padding(1)
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.cmdSearch.Size = New System.Drawing.Size(120, 25)
        Me.cmdSearch.TabIndex = 1
        Me.cmdSearch.Text = "S&how Formula"
        Me.cmdSearch.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdSearch.UseVisualStyleBackColor = False
        Me.cmdSearch.Visible = True
        '
        'cmdRecipes
        '
        Me.cmdRecipes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.cmdRecipes.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdRecipes.FlatAppearance.BorderSize = 0
        Me.cmdRecipes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdRecipes.Location = New System.Drawing.Point(11, 197)
        Me.cmdRecipes.Margin = New System.Windows.Forms.Padding(1)
        Me.cmdRecipes.Name = "cmdRecipes"
        Me.cmdRecipes.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.cmdRecipes.Size = New System.Drawing.Size(120, 25)
        Me.cmdRecipes.TabIndex = 1
        Me.cmdRecipes.Text = "Fo&rmulas"
        Me.cmdRecipes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdRecipes.UseVisualStyleBackColor = False
        Me.cmdRecipes.Visible = True
        '
        'cmdComponents
        '
        Me.cmdComponents.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.cmdComponents.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdComponents.FlatAppearance.BorderSize = 0
        Me.cmdComponents.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdComponents.Location = New System.Drawing.Point(11, 170)
        Me.cmdComponents.Margin = New System.Windows.Forms.Padding(1)
        Me.cmdComponents.Name = "cmdComponents"
        Me.cmdComponents.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.cmdComponents.Size = New System.Drawing.Size(120, 25)
        Me.cmdComponents.TabIndex = 1
        Me.cmdComponents.Text = "&Components"
        Me.cmdComponents.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdComponents.UseVisualStyleBackColor = False
        Me.cmdComponents.Visible = True
        '
        'cmdColorSeriesMain
        '
        Me.cmdColorSeriesMain.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.cmdColorSeriesMain.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdColorSeriesMain.FlatAppearance.BorderSize = 0
        Me.cmdColorSeriesMain.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdColorSeriesMain.Location = New System.Drawing.Point(11, 143)
        Me.cmdColorSeriesMain.Margin = New System.Windows.Forms.Padding(1)
        Me.cmdColorSeriesMain.Name = "cmdColorSeriesMain"
        Me.cmdColorSeriesMain.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.cmdColorSeriesMain.Size = New System.Drawing.Size(120, 25)
        Me.cmdColorSeriesMain.TabIndex = 1
        Me.cmdColorSeriesMain.Text = "Color Gro&ups"
        Me.cmdColorSeriesMain.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdColorSeriesMain.UseVisualStyleBackColor = False
        Me.cmdColorSeriesMain.Visible = True
        '
        'cmdSeriesMain
        '
        Me.cmdSeriesMain.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.cmdSeriesMain.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdSeriesMain.FlatAppearance.BorderSize = 0
        Me.cmdSeriesMain.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSeriesMain.Location = New System.Drawing.Point(11, 116)
        Me.cmdSeriesMain.Margin = New System.Windows.Forms.Padding(1)
        Me.cmdSeriesMain.Name = "cmdSeriesMain"
        Me.cmdSeriesMain.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.cmdSeriesMain.Size = New System.Drawing.Size(120, 25)
        Me.cmdSeriesMain.TabIndex = 1
        Me.cmdSeriesMain.Text = "&Series"
        Me.cmdSeriesMain.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdSeriesMain.UseVisualStyleBackColor = False
        Me.cmdSeriesMain.Visible = True
        '
        'cmdBasesMain
        '
        Me.cmdBasesMain.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.cmdBasesMain.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdBasesMain.FlatAppearance.BorderSize = 0
        Me.cmdBasesMain.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdBasesMain.Location = New System.Drawing.Point(11, 89)
        Me.cmdBasesMain.Margin = New System.Windows.Forms.Padding(1)
        Me.cmdBasesMain.Name = "cmdBasesMain"
        Me.cmdBasesMain.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.cmdBasesMain.Size = New System.Drawing.Size(120, 25)
        Me.cmdBasesMain.TabIndex = 1
        Me.cmdBasesMain.Text = "&Bases"
        Me.cmdBasesMain.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdBasesMain.UseVisualStyleBackColor = False
        Me.cmdBasesMain.Visible = True
        '
        'cmdAbout
        '
        Me.cmdAbout.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.cmdAbout.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.cmdAbout.FlatAppearance.BorderSize = 0
        Me.cmdAbout.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAbout.ForeColor = System.Drawing.Color.White
        Me.cmdAbout.Location = New System.Drawing.Point(11, 459)
        Me.cmdAbout.Margin = New System.Windows.Forms.Padding(1, 1, 0, 1)
        Me.cmdAbout.Name = "cmdAbout"
        Me.cmdAbout.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.cmdAbout.Size = New System.Drawing.Size(121, 25)
        Me.cmdAbout.TabIndex = 1
        Me.cmdAbout.Text = "About"
        Me.cmdAbout.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdAbout.UseVisualStyleBackColor = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(984, 24)
        Me.MenuStrip1.TabIndex = 2
        Me.MenuStrip1.Text = "MenuStrip1"
        Me.MenuStrip1.Visible = False
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(984, 562)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MinimumSize = New System.Drawing.Size(1000, 600)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "                                                                           "
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmdBasesMain As System.Windows.Forms.Button
    Friend WithEvents cmdSeriesMain As System.Windows.Forms.Button
    Friend WithEvents cmdColorSeriesMain As System.Windows.Forms.Button
    Friend WithEvents cmdRecipes As System.Windows.Forms.Button
    Friend WithEvents cmdSearch As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents anaEkran As System.Windows.Forms.Panel
    Friend WithEvents cmdDatabase As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cmdComponents As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents cmdAbout As System.Windows.Forms.Button

End Class
