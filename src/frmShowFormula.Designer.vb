Option Strict Off
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmShowFormula
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing Then
				If Not components Is Nothing Then
					components.Dispose()
				End If
			End If
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmShowFormula))
		Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
		Me.cmdPrint = New System.Windows.Forms.Button()
		Me.cmdClose = New System.Windows.Forms.Button()
		Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
		Me.grRecipe = New DevExpress.XtraGrid.GridControl()
		Me.DataSet = New System.Data.DataSet()
		Me.dsRecipe = New System.Data.DataTable()
		Me.DataColumn3 = New System.Data.DataColumn()
		Me.DataColumn4 = New System.Data.DataColumn()
		Me.DataColumn10 = New System.Data.DataColumn()
		Me.DataColumn11 = New System.Data.DataColumn()
		Me.DataColumn1 = New System.Data.DataColumn()
		Me.vvRecipe = New DevExpress.XtraGrid.Views.Grid.GridView()
		Me.colPaintCode = New DevExpress.XtraGrid.Columns.GridColumn()
		Me.colPaintName = New DevExpress.XtraGrid.Columns.GridColumn()
		Me.colAmount = New DevExpress.XtraGrid.Columns.GridColumn()
		Me.colKgs = New DevExpress.XtraGrid.Columns.GridColumn()
		Me.cmdShow = New System.Windows.Forms.Button()
		Me.PictureBox1 = New System.Windows.Forms.PictureBox()
		Me.txtAmount = New DevExpress.XtraEditors.TextEdit()
		Me.cmbUnit = New DevExpress.XtraEditors.ImageComboBoxEdit()
		Me.Label7 = New System.Windows.Forms.Label()
		Me.Label6 = New System.Windows.Forms.Label()
		Me.cmbNo = New DevExpress.XtraEditors.ImageComboBoxEdit()
		Me.Label4 = New System.Windows.Forms.Label()
		Me.cmbGroup = New DevExpress.XtraEditors.ImageComboBoxEdit()
		Me.Label3 = New System.Windows.Forms.Label()
		Me.cmbSerie = New DevExpress.XtraEditors.ImageComboBoxEdit()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.cmbBase = New DevExpress.XtraEditors.ImageComboBoxEdit()
		Me.Label5 = New System.Windows.Forms.Label()
		Me.TableLayoutPanel1.SuspendLayout()
		Me.TableLayoutPanel3.SuspendLayout()
		Me.TableLayoutPanel4.SuspendLayout()
		CType(Me.grRecipe, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.dsRecipe, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.vvRecipe, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.cmbUnit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.cmbNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.cmbGroup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.cmbSerie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.cmbBase.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'TableLayoutPanel1
		'
		Me.TableLayoutPanel1.BackColor = System.Drawing.Color.White
		Me.TableLayoutPanel1.ColumnCount = 5
		Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
		Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 65.0!))
		Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 55.0!))
		Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
		Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
		Me.TableLayoutPanel1.Controls.Add(Me.Label2, 0, 0)
		Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel3, 3, 4)
		Me.TableLayoutPanel1.Controls.Add(Me.cmdShow, 1, 14)
		Me.TableLayoutPanel1.Controls.Add(Me.PictureBox1, 1, 2)
		Me.TableLayoutPanel1.Controls.Add(Me.txtAmount, 1, 13)
		Me.TableLayoutPanel1.Controls.Add(Me.cmbUnit, 2, 13)
		Me.TableLayoutPanel1.Controls.Add(Me.Label7, 2, 12)
		Me.TableLayoutPanel1.Controls.Add(Me.Label6, 1, 12)
		Me.TableLayoutPanel1.Controls.Add(Me.cmbNo, 1, 11)
		Me.TableLayoutPanel1.Controls.Add(Me.Label4, 1, 10)
		Me.TableLayoutPanel1.Controls.Add(Me.cmbGroup, 1, 9)
		Me.TableLayoutPanel1.Controls.Add(Me.Label3, 1, 8)
		Me.TableLayoutPanel1.Controls.Add(Me.cmbSerie, 1, 7)
		Me.TableLayoutPanel1.Controls.Add(Me.Label1, 1, 6)
		Me.TableLayoutPanel1.Controls.Add(Me.cmbBase, 1, 5)
		Me.TableLayoutPanel1.Controls.Add(Me.Label5, 1, 4)
		Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
		Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
		Me.TableLayoutPanel1.RowCount = 18
		Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
		Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
		Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
		Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
		Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
		Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
		Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
		Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
		Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
		Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
		Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
		Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
		Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
		Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
		Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
		Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
		Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
		Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
		Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
		Me.TableLayoutPanel1.Size = New System.Drawing.Size(934, 426)
		Me.TableLayoutPanel1.TabIndex = 0
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.TableLayoutPanel1.SetColumnSpan(Me.Label2, 5)
		Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
		Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
		Me.Label2.Location = New System.Drawing.Point(0, 0)
		Me.Label2.Margin = New System.Windows.Forms.Padding(0, 0, 0, 6)
		Me.Label2.Name = "Label2"
		Me.TableLayoutPanel1.SetRowSpan(Me.Label2, 2)
		Me.Label2.Size = New System.Drawing.Size(934, 22)
		Me.Label2.TabIndex = 2
		Me.Label2.Tag = "6060"
		Me.Label2.Text = "Show Formula..."
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'TableLayoutPanel3
		'
		Me.TableLayoutPanel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
		Me.TableLayoutPanel3.ColumnCount = 2
		Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
		Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
		Me.TableLayoutPanel3.Controls.Add(Me.cmdPrint, 0, 1)
		Me.TableLayoutPanel3.Controls.Add(Me.cmdClose, 1, 1)
		Me.TableLayoutPanel3.Controls.Add(Me.TableLayoutPanel4, 0, 0)
		Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TableLayoutPanel3.Location = New System.Drawing.Point(125, 118)
		Me.TableLayoutPanel3.Margin = New System.Windows.Forms.Padding(0)
		Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
		Me.TableLayoutPanel3.RowCount = 2
		Me.TableLayoutPanel1.SetRowSpan(Me.TableLayoutPanel3, 15)
		Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
		Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
		Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
		Me.TableLayoutPanel3.Size = New System.Drawing.Size(804, 308)
		Me.TableLayoutPanel3.TabIndex = 1
		'
		'cmdPrint
		'
		Me.cmdPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.cmdPrint.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPrint.FlatAppearance.BorderColor = System.Drawing.Color.Gray
		Me.cmdPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.cmdPrint.Location = New System.Drawing.Point(5, 275)
		Me.cmdPrint.Margin = New System.Windows.Forms.Padding(5, 3, 3, 3)
		Me.cmdPrint.Name = "cmdPrint"
		Me.cmdPrint.Size = New System.Drawing.Size(108, 30)
		Me.cmdPrint.TabIndex = 0
		Me.cmdPrint.Text = "&Print Formula"
		Me.cmdPrint.UseVisualStyleBackColor = False
		'
		'cmdClose
		'
		Me.cmdClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.cmdClose.BackColor = System.Drawing.SystemColors.Control
		Me.cmdClose.FlatAppearance.BorderColor = System.Drawing.Color.Gray
		Me.cmdClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.cmdClose.Location = New System.Drawing.Point(691, 275)
		Me.cmdClose.Margin = New System.Windows.Forms.Padding(3, 3, 5, 3)
		Me.cmdClose.Name = "cmdClose"
		Me.cmdClose.Size = New System.Drawing.Size(108, 30)
		Me.cmdClose.TabIndex = 7
		Me.cmdClose.Text = "C&lose"
		Me.cmdClose.UseVisualStyleBackColor = False
		Me.cmdClose.Visible = False
		'
		'TableLayoutPanel4
		'
		Me.TableLayoutPanel4.ColumnCount = 1
		Me.TableLayoutPanel3.SetColumnSpan(Me.TableLayoutPanel4, 2)
		Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
		Me.TableLayoutPanel4.Controls.Add(Me.grRecipe, 0, 0)
		Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TableLayoutPanel4.Location = New System.Drawing.Point(0, 0)
		Me.TableLayoutPanel4.Margin = New System.Windows.Forms.Padding(0)
		Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
		Me.TableLayoutPanel4.RowCount = 1
		Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
		Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 268.0!))
		Me.TableLayoutPanel4.Size = New System.Drawing.Size(804, 268)
		Me.TableLayoutPanel4.TabIndex = 0
		'
		'grRecipe
		'
		Me.grRecipe.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.grRecipe.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
		Me.grRecipe.DataMember = "dsRecipe"
		Me.grRecipe.DataSource = Me.DataSet
		Me.grRecipe.Location = New System.Drawing.Point(5, 4)
		Me.grRecipe.LookAndFeel.UseDefaultLookAndFeel = False
		Me.grRecipe.MainView = Me.vvRecipe
		Me.grRecipe.Margin = New System.Windows.Forms.Padding(5, 4, 5, 1)
		Me.grRecipe.Name = "grRecipe"
		Me.grRecipe.Size = New System.Drawing.Size(794, 263)
		Me.grRecipe.TabIndex = 1
		Me.grRecipe.Tag = ""
		Me.grRecipe.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.vvRecipe})
		'
		'DataSet
		'
		Me.DataSet.DataSetName = "NewDataSet"
		Me.DataSet.Tables.AddRange(New System.Data.DataTable() {Me.dsRecipe})
		'
		'dsRecipe
		'
		Me.dsRecipe.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn3, Me.DataColumn4, Me.DataColumn10, Me.DataColumn11, Me.DataColumn1})
		Me.dsRecipe.TableName = "dsRecipe"
		'
		'DataColumn3
		'
		Me.DataColumn3.Caption = "Comp.Code"
		Me.DataColumn3.ColumnName = "PaintCode"
		'
		'DataColumn4
		'
		Me.DataColumn4.Caption = "Component"
		Me.DataColumn4.ColumnName = "PaintName"
		'
		'DataColumn10
		'
		Me.DataColumn10.Caption = "Percent"
		Me.DataColumn10.ColumnName = "Amount"
		Me.DataColumn10.DataType = GetType(Single)
		'
		'DataColumn11
		'
		Me.DataColumn11.Caption = "Total Amount"
		Me.DataColumn11.ColumnName = "Kgs"
		Me.DataColumn11.DataType = GetType(Single)
		'
		'DataColumn1
		'
		Me.DataColumn1.ColumnName = "Density"
		Me.DataColumn1.DataType = GetType(Single)
		'
		'vvRecipe
		'
		Me.vvRecipe.Appearance.OddRow.BackColor = System.Drawing.Color.White
		Me.vvRecipe.Appearance.OddRow.Options.UseBackColor = True
		Me.vvRecipe.AppearancePrint.EvenRow.BackColor = System.Drawing.Color.White
		Me.vvRecipe.AppearancePrint.EvenRow.BorderColor = System.Drawing.Color.Black
		Me.vvRecipe.AppearancePrint.EvenRow.Options.UseBackColor = True
		Me.vvRecipe.AppearancePrint.EvenRow.Options.UseBorderColor = True
		Me.vvRecipe.AppearancePrint.FilterPanel.BackColor = System.Drawing.Color.Gainsboro
		Me.vvRecipe.AppearancePrint.FilterPanel.Options.UseBackColor = True
		Me.vvRecipe.AppearancePrint.FooterPanel.BackColor = System.Drawing.Color.Gainsboro
		Me.vvRecipe.AppearancePrint.FooterPanel.Options.UseBackColor = True
		Me.vvRecipe.AppearancePrint.GroupFooter.BackColor = System.Drawing.Color.WhiteSmoke
		Me.vvRecipe.AppearancePrint.GroupFooter.Options.UseBackColor = True
		Me.vvRecipe.AppearancePrint.GroupRow.BackColor = System.Drawing.Color.WhiteSmoke
		Me.vvRecipe.AppearancePrint.GroupRow.Options.UseBackColor = True
		Me.vvRecipe.AppearancePrint.HeaderPanel.BackColor = System.Drawing.Color.Gainsboro
		Me.vvRecipe.AppearancePrint.HeaderPanel.Options.UseBackColor = True
		Me.vvRecipe.AppearancePrint.Lines.BackColor = System.Drawing.Color.Black
		Me.vvRecipe.AppearancePrint.Lines.BorderColor = System.Drawing.Color.Black
		Me.vvRecipe.AppearancePrint.Lines.Options.UseBackColor = True
		Me.vvRecipe.AppearancePrint.Lines.Options.UseBorderColor = True
		Me.vvRecipe.AppearancePrint.OddRow.BackColor = System.Drawing.Color.WhiteSmoke
		Me.vvRecipe.AppearancePrint.OddRow.BorderColor = System.Drawing.Color.Black
		Me.vvRecipe.AppearancePrint.OddRow.Options.UseBackColor = True
		Me.vvRecipe.AppearancePrint.OddRow.Options.UseBorderColor = True
		Me.vvRecipe.AppearancePrint.Row.BorderColor = System.Drawing.Color.Black
		Me.vvRecipe.AppearancePrint.Row.Options.UseBorderColor = True
		Me.vvRecipe.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colPaintCode, Me.colPaintName, Me.colAmount, Me.colKgs})
		Me.vvRecipe.GridControl = Me.grRecipe
		Me.vvRecipe.Name = "vvRecipe"
		Me.vvRecipe.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[True]
		Me.vvRecipe.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
		Me.vvRecipe.OptionsBehavior.Editable = False
		Me.vvRecipe.OptionsBehavior.ReadOnly = True
		Me.vvRecipe.OptionsMenu.EnableColumnMenu = False
		Me.vvRecipe.OptionsMenu.EnableFooterMenu = False
		Me.vvRecipe.OptionsMenu.EnableGroupPanelMenu = False
		Me.vvRecipe.OptionsPrint.EnableAppearanceEvenRow = True
		Me.vvRecipe.OptionsPrint.EnableAppearanceOddRow = True
		Me.vvRecipe.OptionsPrint.UsePrintStyles = True
		Me.vvRecipe.OptionsSelection.InvertSelection = True
		Me.vvRecipe.OptionsView.EnableAppearanceEvenRow = True
		Me.vvRecipe.OptionsView.EnableAppearanceOddRow = True
		Me.vvRecipe.OptionsView.RowAutoHeight = True
		Me.vvRecipe.OptionsView.ShowFooter = True
		Me.vvRecipe.OptionsView.ShowGroupPanel = False
		Me.vvRecipe.OptionsView.ShowIndicator = False
		'
		'colPaintCode
		'
		Me.colPaintCode.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
		Me.colPaintCode.AppearanceCell.Options.UseFont = True
		Me.colPaintCode.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
		Me.colPaintCode.AppearanceHeader.Options.UseFont = True
		Me.colPaintCode.AppearanceHeader.Options.UseTextOptions = True
		Me.colPaintCode.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.colPaintCode.FieldName = "PaintCode"
		Me.colPaintCode.Name = "colPaintCode"
		Me.colPaintCode.OptionsColumn.AllowEdit = False
		Me.colPaintCode.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
		Me.colPaintCode.OptionsColumn.AllowMove = False
		Me.colPaintCode.OptionsColumn.AllowShowHide = False
		Me.colPaintCode.OptionsColumn.ReadOnly = True
		Me.colPaintCode.OptionsColumn.ShowInCustomizationForm = False
		Me.colPaintCode.OptionsColumn.ShowInExpressionEditor = False
		Me.colPaintCode.Visible = True
		Me.colPaintCode.VisibleIndex = 0
		Me.colPaintCode.Width = 125
		'
		'colPaintName
		'
		Me.colPaintName.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
		Me.colPaintName.AppearanceCell.Options.UseFont = True
		Me.colPaintName.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
		Me.colPaintName.AppearanceHeader.Options.UseFont = True
		Me.colPaintName.AppearanceHeader.Options.UseTextOptions = True
		Me.colPaintName.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.colPaintName.FieldName = "PaintName"
		Me.colPaintName.Name = "colPaintName"
		Me.colPaintName.OptionsColumn.AllowEdit = False
		Me.colPaintName.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
		Me.colPaintName.OptionsColumn.AllowMove = False
		Me.colPaintName.OptionsColumn.AllowShowHide = False
		Me.colPaintName.OptionsColumn.ReadOnly = True
		Me.colPaintName.OptionsColumn.ShowInCustomizationForm = False
		Me.colPaintName.OptionsColumn.ShowInExpressionEditor = False
		Me.colPaintName.Visible = True
		Me.colPaintName.VisibleIndex = 1
		Me.colPaintName.Width = 375
		'
		'colAmount
		'
		Me.colAmount.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
		Me.colAmount.AppearanceCell.Options.UseFont = True
		Me.colAmount.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
		Me.colAmount.AppearanceHeader.Options.UseFont = True
		Me.colAmount.AppearanceHeader.Options.UseTextOptions = True
		Me.colAmount.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.colAmount.DisplayFormat.FormatString = "{0:n4} %"
		Me.colAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
		Me.colAmount.FieldName = "Amount"
		Me.colAmount.Name = "colAmount"
		Me.colAmount.OptionsColumn.AllowEdit = False
		Me.colAmount.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
		Me.colAmount.OptionsColumn.AllowMove = False
		Me.colAmount.OptionsColumn.AllowShowHide = False
		Me.colAmount.OptionsColumn.ReadOnly = True
		Me.colAmount.OptionsColumn.ShowInCustomizationForm = False
		Me.colAmount.OptionsColumn.ShowInExpressionEditor = False
		Me.colAmount.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Amount", "{0:n2} %")})
		Me.colAmount.Visible = True
		Me.colAmount.VisibleIndex = 2
		Me.colAmount.Width = 94
		'
		'colKgs
		'
		Me.colKgs.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
		Me.colKgs.AppearanceCell.Options.UseFont = True
		Me.colKgs.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
		Me.colKgs.AppearanceHeader.Options.UseFont = True
		Me.colKgs.AppearanceHeader.Options.UseTextOptions = True
		Me.colKgs.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.colKgs.Caption = "Total"
		Me.colKgs.DisplayFormat.FormatString = "{0:n3}"
		Me.colKgs.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
		Me.colKgs.FieldName = "Kgs"
		Me.colKgs.Name = "colKgs"
		Me.colKgs.OptionsColumn.AllowEdit = False
		Me.colKgs.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
		Me.colKgs.OptionsColumn.AllowMove = False
		Me.colKgs.OptionsColumn.AllowShowHide = False
		Me.colKgs.OptionsColumn.ReadOnly = True
		Me.colKgs.OptionsColumn.ShowInCustomizationForm = False
		Me.colKgs.OptionsColumn.ShowInExpressionEditor = False
		Me.colKgs.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Kgs", "{0:n3}")})
		Me.colKgs.Visible = True
		Me.colKgs.VisibleIndex = 3
		Me.colKgs.Width = 102
		'
		'cmdShow
		'
		Me.cmdShow.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.cmdShow.BackColor = System.Drawing.Color.Blue
		Me.TableLayoutPanel1.SetColumnSpan(Me.cmdShow, 2)
		Me.cmdShow.FlatAppearance.BorderColor = System.Drawing.Color.Gray
		Me.cmdShow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.cmdShow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
		Me.cmdShow.ForeColor = System.Drawing.Color.White
		Me.cmdShow.Location = New System.Drawing.Point(6, 353)
		Me.cmdShow.Margin = New System.Windows.Forms.Padding(1, 5, 1, 1)
		Me.cmdShow.Name = "cmdShow"
		Me.TableLayoutPanel1.SetRowSpan(Me.cmdShow, 2)
		Me.cmdShow.Size = New System.Drawing.Size(118, 40)
		Me.cmdShow.TabIndex = 6
		Me.cmdShow.Text = "Show &Formula"
		Me.cmdShow.UseVisualStyleBackColor = False
		'
		'PictureBox1
		'
		Me.TableLayoutPanel1.SetColumnSpan(Me.PictureBox1, 3)
		Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
		Me.PictureBox1.Location = New System.Drawing.Point(12, 35)
		Me.PictureBox1.Margin = New System.Windows.Forms.Padding(7)
		Me.PictureBox1.Name = "PictureBox1"
		Me.TableLayoutPanel1.SetRowSpan(Me.PictureBox1, 2)
		Me.PictureBox1.Size = New System.Drawing.Size(910, 76)
		Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
		Me.PictureBox1.TabIndex = 8
		Me.PictureBox1.TabStop = False
		'
		'txtAmount
		'
		Me.txtAmount.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.txtAmount.EditValue = "100"
		Me.txtAmount.EnterMoveNextControl = True
		Me.txtAmount.Location = New System.Drawing.Point(6, 326)
		Me.txtAmount.Margin = New System.Windows.Forms.Padding(1)
		Me.txtAmount.Name = "txtAmount"
		Me.txtAmount.Properties.Appearance.Options.UseTextOptions = True
		Me.txtAmount.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.txtAmount.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(253, Byte), Integer))
		Me.txtAmount.Properties.AppearanceFocused.Options.UseBackColor = True
		Me.txtAmount.Properties.AppearanceFocused.Options.UseTextOptions = True
		Me.txtAmount.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.txtAmount.Properties.LookAndFeel.UseDefaultLookAndFeel = False
		Me.txtAmount.Properties.MaxLength = 50
		Me.txtAmount.Size = New System.Drawing.Size(63, 20)
		Me.txtAmount.TabIndex = 4
		'
		'cmbUnit
		'
		Me.cmbUnit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.cmbUnit.EnterMoveNextControl = True
		Me.cmbUnit.Location = New System.Drawing.Point(71, 326)
		Me.cmbUnit.Margin = New System.Windows.Forms.Padding(1)
		Me.cmbUnit.Name = "cmbUnit"
		Me.cmbUnit.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(253, Byte), Integer))
		Me.cmbUnit.Properties.AppearanceFocused.Options.UseBackColor = True
		Me.cmbUnit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.cmbUnit.Properties.LookAndFeel.UseDefaultLookAndFeel = False
		Me.cmbUnit.Properties.PopupSizeable = True
		Me.cmbUnit.Size = New System.Drawing.Size(53, 20)
		Me.cmbUnit.TabIndex = 5
		Me.cmbUnit.Tag = "501"
		'
		'Label7
		'
		Me.Label7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.Label7.Location = New System.Drawing.Point(71, 305)
		Me.Label7.Margin = New System.Windows.Forms.Padding(1, 1, 1, 0)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(53, 20)
		Me.Label7.TabIndex = 13
		Me.Label7.Text = "Unit"
		Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label6
		'
		Me.Label6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.Label6.Location = New System.Drawing.Point(6, 305)
		Me.Label6.Margin = New System.Windows.Forms.Padding(1, 1, 1, 0)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(63, 20)
		Me.Label6.TabIndex = 12
		Me.Label6.Text = "Amount"
		Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'cmbNo
		'
		Me.cmbNo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.TableLayoutPanel1.SetColumnSpan(Me.cmbNo, 2)
		Me.cmbNo.EnterMoveNextControl = True
		Me.cmbNo.Location = New System.Drawing.Point(6, 280)
		Me.cmbNo.Margin = New System.Windows.Forms.Padding(1)
		Me.cmbNo.Name = "cmbNo"
		Me.cmbNo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(253, Byte), Integer))
		Me.cmbNo.Properties.AppearanceFocused.Options.UseBackColor = True
		Me.cmbNo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.cmbNo.Properties.LookAndFeel.UseDefaultLookAndFeel = False
		Me.cmbNo.Properties.PopupSizeable = True
		Me.cmbNo.Size = New System.Drawing.Size(118, 20)
		Me.cmbNo.TabIndex = 3
		Me.cmbNo.Tag = "501"
		'
		'Label4
		'
		Me.Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.TableLayoutPanel1.SetColumnSpan(Me.Label4, 2)
		Me.Label4.Location = New System.Drawing.Point(6, 259)
		Me.Label4.Margin = New System.Windows.Forms.Padding(1, 1, 1, 0)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(118, 20)
		Me.Label4.TabIndex = 11
		Me.Label4.Text = "Color No"
		Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'cmbGroup
		'
		Me.cmbGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.TableLayoutPanel1.SetColumnSpan(Me.cmbGroup, 2)
		Me.cmbGroup.EnterMoveNextControl = True
		Me.cmbGroup.Location = New System.Drawing.Point(6, 234)
		Me.cmbGroup.Margin = New System.Windows.Forms.Padding(1)
		Me.cmbGroup.Name = "cmbGroup"
		Me.cmbGroup.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(253, Byte), Integer))
		Me.cmbGroup.Properties.AppearanceFocused.Options.UseBackColor = True
		Me.cmbGroup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.cmbGroup.Properties.LookAndFeel.UseDefaultLookAndFeel = False
		Me.cmbGroup.Properties.PopupSizeable = True
		Me.cmbGroup.Size = New System.Drawing.Size(118, 20)
		Me.cmbGroup.TabIndex = 2
		Me.cmbGroup.Tag = "501"
		'
		'Label3
		'
		Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.TableLayoutPanel1.SetColumnSpan(Me.Label3, 2)
		Me.Label3.Location = New System.Drawing.Point(6, 213)
		Me.Label3.Margin = New System.Windows.Forms.Padding(1, 1, 1, 0)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(118, 20)
		Me.Label3.TabIndex = 10
		Me.Label3.Text = "Color Group"
		Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'cmbSerie
		'
		Me.cmbSerie.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.TableLayoutPanel1.SetColumnSpan(Me.cmbSerie, 2)
		Me.cmbSerie.EnterMoveNextControl = True
		Me.cmbSerie.Location = New System.Drawing.Point(6, 188)
		Me.cmbSerie.Margin = New System.Windows.Forms.Padding(1)
		Me.cmbSerie.Name = "cmbSerie"
		Me.cmbSerie.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(253, Byte), Integer))
		Me.cmbSerie.Properties.AppearanceFocused.Options.UseBackColor = True
		Me.cmbSerie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.cmbSerie.Properties.LookAndFeel.UseDefaultLookAndFeel = False
		Me.cmbSerie.Properties.PopupSizeable = True
		Me.cmbSerie.Size = New System.Drawing.Size(118, 20)
		Me.cmbSerie.TabIndex = 1
		Me.cmbSerie.Tag = "501"
		'
		'Label1
		'
		Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.TableLayoutPanel1.SetColumnSpan(Me.Label1, 2)
		Me.Label1.Location = New System.Drawing.Point(6, 167)
		Me.Label1.Margin = New System.Windows.Forms.Padding(1, 1, 1, 0)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(118, 20)
		Me.Label1.TabIndex = 9
		Me.Label1.Text = "Serie"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'cmbBase
		'
		Me.cmbBase.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.TableLayoutPanel1.SetColumnSpan(Me.cmbBase, 2)
		Me.cmbBase.EnterMoveNextControl = True
		Me.cmbBase.Location = New System.Drawing.Point(6, 142)
		Me.cmbBase.Margin = New System.Windows.Forms.Padding(1)
		Me.cmbBase.Name = "cmbBase"
		Me.cmbBase.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(253, Byte), Integer))
		Me.cmbBase.Properties.AppearanceFocused.Options.UseBackColor = True
		Me.cmbBase.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.cmbBase.Properties.LookAndFeel.UseDefaultLookAndFeel = False
		Me.cmbBase.Properties.PopupSizeable = True
		Me.cmbBase.Size = New System.Drawing.Size(118, 20)
		Me.cmbBase.TabIndex = 0
		Me.cmbBase.Tag = "501"
		'
		'Label5
		'
		Me.Label5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.TableLayoutPanel1.SetColumnSpan(Me.Label5, 2)
		Me.Label5.Location = New System.Drawing.Point(6, 121)
		Me.Label5.Margin = New System.Windows.Forms.Padding(1, 1, 1, 0)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(118, 20)
		Me.Label5.TabIndex = 8
		Me.Label5.Text = "Base"
		Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'frmShowFormula
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(934, 426)
		Me.ControlBox = False
		Me.Controls.Add(Me.TableLayoutPanel1)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmShowFormula"
		Me.ShowIcon = False
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Tag = "600"
		Me.TableLayoutPanel1.ResumeLayout(False)
		Me.TableLayoutPanel3.ResumeLayout(False)
		Me.TableLayoutPanel4.ResumeLayout(False)
		CType(Me.grRecipe, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DataSet, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.dsRecipe, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.vvRecipe, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.cmbUnit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.cmbNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.cmbGroup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.cmbSerie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.cmbBase.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cmbSerie As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents cmbNo As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents cmbGroup As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents cmbBase As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents cmdShow As System.Windows.Forms.Button
    Friend WithEvents cmbUnit As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents txtAmount As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DataSet As System.Data.DataSet
    Friend WithEvents dsRecipe As System.Data.DataTable
    Friend WithEvents DataColumn3 As System.Data.DataColumn
    Friend WithEvents DataColumn4 As System.Data.DataColumn
    Friend WithEvents DataColumn10 As System.Data.DataColumn
    Friend WithEvents DataColumn11 As System.Data.DataColumn
    Friend WithEvents grRecipe As DevExpress.XtraGrid.GridControl
    Friend WithEvents vvRecipe As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents colPaintCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPaintName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colKgs As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
#End Region
End Class
