<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmComponents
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
        Me.DataSet = New System.Data.DataSet()
        Me.dsBases = New System.Data.DataTable()
        Me.DataColumn1 = New System.Data.DataColumn()
        Me.DataColumn2 = New System.Data.DataColumn()
        Me.DataColumn3 = New System.Data.DataColumn()
        Me.DataColumn4 = New System.Data.DataColumn()
        Me.DataColumn5 = New System.Data.DataColumn()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.cmdNew = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.grSeries = New DevExpress.XtraGrid.GridControl()
        Me.vvSeries = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colRecID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBaseID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBaseCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBaseName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBaseDensity = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtBaseName = New System.Windows.Forms.TextBox()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmdEdit = New System.Windows.Forms.Button()
        Me.lblCurID = New System.Windows.Forms.Label()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.lblOldName = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtCode = New System.Windows.Forms.TextBox()
        Me.lblOldCode = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtDensity = New System.Windows.Forms.TextBox()
        Me.lblOldDensity = New System.Windows.Forms.Label()
        CType(Me.DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsBases, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.grSeries, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vvSeries, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataSet
        '
        Me.DataSet.DataSetName = "NewDataSet"
        Me.DataSet.Tables.AddRange(New System.Data.DataTable() {Me.dsBases})
        '
        'dsBases
        '
        Me.dsBases.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn3, Me.DataColumn4, Me.DataColumn5})
        Me.dsBases.TableName = "dsBases"
        '
        'DataColumn1
        '
        Me.DataColumn1.ColumnName = "RecID"
        Me.DataColumn1.DataType = GetType(Integer)
        '
        'DataColumn2
        '
        Me.DataColumn2.Caption = "ID"
        Me.DataColumn2.ColumnName = "BaseID"
        Me.DataColumn2.DataType = GetType(Integer)
        '
        'DataColumn3
        '
        Me.DataColumn3.Caption = "Component Name"
        Me.DataColumn3.ColumnName = "BaseName"
        '
        'DataColumn4
        '
        Me.DataColumn4.Caption = "Code"
        Me.DataColumn4.ColumnName = "BaseCode"
        '
        'DataColumn5
        '
        Me.DataColumn5.Caption = "Density (g/mL)"
        Me.DataColumn5.ColumnName = "BaseDensity"
        Me.DataColumn5.DataType = GetType(Single)
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TableLayoutPanel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.TableLayoutPanel1.ColumnCount = 13
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 70.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 9.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.cmdSave, 9, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.cmdClose, 11, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.cmdNew, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 5, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.grSeries, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.txtBaseName, 6, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.cmdPrint, 10, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.cmdEdit, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblCurID, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.cmdDelete, 10, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblOldName, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtCode, 4, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblOldCode, 11, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 7, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtDensity, 8, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblOldDensity, 12, 2)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 5
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(934, 426)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'cmdSave
        '
        Me.cmdSave.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSave.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmdSave.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.cmdSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSave.Location = New System.Drawing.Point(626, 31)
        Me.cmdSave.Margin = New System.Windows.Forms.Padding(1, 1, 3, 1)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(76, 23)
        Me.cmdSave.TabIndex = 3
        Me.cmdSave.Tag = "4003"
        Me.cmdSave.Text = "Sav&e"
        Me.cmdSave.UseVisualStyleBackColor = False
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.SystemColors.Control
        Me.cmdClose.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmdClose.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.cmdClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdClose.Location = New System.Drawing.Point(816, 31)
        Me.cmdClose.Margin = New System.Windows.Forms.Padding(1)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(108, 23)
        Me.cmdClose.TabIndex = 4
        Me.cmdClose.Tag = "4005"
        Me.cmdClose.Text = "C&lose"
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'cmdNew
        '
        Me.cmdNew.BackColor = System.Drawing.SystemColors.Control
        Me.cmdNew.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmdNew.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.cmdNew.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdNew.Location = New System.Drawing.Point(6, 31)
        Me.cmdNew.Margin = New System.Windows.Forms.Padding(1)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(108, 23)
        Me.cmdNew.TabIndex = 5
        Me.cmdNew.Tag = "4001"
        Me.cmdNew.Text = "Ne&w Component"
        Me.cmdNew.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.Location = New System.Drawing.Point(312, 33)
        Me.Label1.Margin = New System.Windows.Forms.Padding(3, 0, 0, 2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 20)
        Me.Label1.TabIndex = 10
        Me.Label1.Tag = "4008"
        Me.Label1.Text = "Name :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'grSeries
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.grSeries, 7)
        Me.grSeries.DataMember = "dsBases"
        Me.grSeries.DataSource = Me.DataSet
        Me.grSeries.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grSeries.Location = New System.Drawing.Point(228, 58)
        Me.grSeries.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grSeries.MainView = Me.vvSeries
        Me.grSeries.Name = "grSeries"
        Me.grSeries.Size = New System.Drawing.Size(474, 360)
        Me.grSeries.TabIndex = 7
        Me.grSeries.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.vvSeries})
        '
        'vvSeries
        '
        Me.vvSeries.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.vvSeries.Appearance.OddRow.Options.UseBackColor = True
        Me.vvSeries.AppearancePrint.EvenRow.BackColor = System.Drawing.Color.White
        Me.vvSeries.AppearancePrint.EvenRow.BorderColor = System.Drawing.Color.Black
        Me.vvSeries.AppearancePrint.EvenRow.Options.UseBackColor = True
        Me.vvSeries.AppearancePrint.EvenRow.Options.UseBorderColor = True
        Me.vvSeries.AppearancePrint.FilterPanel.BackColor = System.Drawing.Color.Gainsboro
        Me.vvSeries.AppearancePrint.FilterPanel.Options.UseBackColor = True
        Me.vvSeries.AppearancePrint.FooterPanel.BackColor = System.Drawing.Color.Gainsboro
        Me.vvSeries.AppearancePrint.FooterPanel.Options.UseBackColor = True
        Me.vvSeries.AppearancePrint.GroupFooter.BackColor = System.Drawing.Color.WhiteSmoke
        Me.vvSeries.AppearancePrint.GroupFooter.Options.UseBackColor = True
        Me.vvSeries.AppearancePrint.GroupRow.BackColor = System.Drawing.Color.WhiteSmoke
        Me.vvSeries.AppearancePrint.GroupRow.Options.UseBackColor = True
        Me.vvSeries.AppearancePrint.HeaderPanel.BackColor = System.Drawing.Color.Gainsboro
        Me.vvSeries.AppearancePrint.HeaderPanel.Options.UseBackColor = True
        Me.vvSeries.AppearancePrint.Lines.BackColor = System.Drawing.Color.Black
        Me.vvSeries.AppearancePrint.Lines.BorderColor = System.Drawing.Color.Black
        Me.vvSeries.AppearancePrint.Lines.Options.UseBackColor = True
        Me.vvSeries.AppearancePrint.Lines.Options.UseBorderColor = True
        Me.vvSeries.AppearancePrint.OddRow.BackColor = System.Drawing.Color.WhiteSmoke
        Me.vvSeries.AppearancePrint.OddRow.BorderColor = System.Drawing.Color.Black
        Me.vvSeries.AppearancePrint.OddRow.Options.UseBackColor = True
        Me.vvSeries.AppearancePrint.OddRow.Options.UseBorderColor = True
        Me.vvSeries.AppearancePrint.Row.BorderColor = System.Drawing.Color.Black
        Me.vvSeries.AppearancePrint.Row.Options.UseBorderColor = True
        Me.vvSeries.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colRecID, Me.colBaseID, Me.colBaseCode, Me.colBaseName, Me.colBaseDensity})
        Me.vvSeries.GridControl = Me.grSeries
        Me.vvSeries.Name = "vvSeries"
        Me.vvSeries.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.vvSeries.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.vvSeries.OptionsBehavior.Editable = False
        Me.vvSeries.OptionsBehavior.ReadOnly = True
        Me.vvSeries.OptionsMenu.EnableColumnMenu = False
        Me.vvSeries.OptionsMenu.EnableFooterMenu = False
        Me.vvSeries.OptionsMenu.EnableGroupPanelMenu = False
        Me.vvSeries.OptionsPrint.EnableAppearanceEvenRow = True
        Me.vvSeries.OptionsPrint.EnableAppearanceOddRow = True
        Me.vvSeries.OptionsPrint.PrintFooter = False
        Me.vvSeries.OptionsPrint.UsePrintStyles = True
        Me.vvSeries.OptionsSelection.InvertSelection = True
        Me.vvSeries.OptionsView.EnableAppearanceEvenRow = True
        Me.vvSeries.OptionsView.EnableAppearanceOddRow = True
        Me.vvSeries.OptionsView.RowAutoHeight = True
        Me.vvSeries.OptionsView.ShowFooter = True
        Me.vvSeries.OptionsView.ShowGroupPanel = False
        Me.vvSeries.OptionsView.ShowIndicator = False
        '
        'colRecID
        '
        Me.colRecID.FieldName = "RecID"
        Me.colRecID.Name = "colRecID"
        Me.colRecID.OptionsColumn.AllowShowHide = False
        Me.colRecID.OptionsColumn.ShowInCustomizationForm = False
        Me.colRecID.OptionsColumn.ShowInExpressionEditor = False
        '
        'colBaseID
        '
        Me.colBaseID.AppearanceCell.Options.UseTextOptions = True
        Me.colBaseID.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colBaseID.AppearanceHeader.Options.UseTextOptions = True
        Me.colBaseID.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colBaseID.FieldName = "BaseID"
        Me.colBaseID.Name = "colBaseID"
        Me.colBaseID.OptionsColumn.AllowShowHide = False
        Me.colBaseID.OptionsColumn.ShowInCustomizationForm = False
        Me.colBaseID.OptionsColumn.ShowInExpressionEditor = False
        Me.colBaseID.Width = 50
        '
        'colBaseCode
        '
        Me.colBaseCode.FieldName = "BaseCode"
        Me.colBaseCode.Name = "colBaseCode"
        Me.colBaseCode.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count)})
        Me.colBaseCode.Visible = True
        Me.colBaseCode.VisibleIndex = 0
        Me.colBaseCode.Width = 74
        '
        'colBaseName
        '
        Me.colBaseName.FieldName = "BaseName"
        Me.colBaseName.Name = "colBaseName"
        Me.colBaseName.Visible = True
        Me.colBaseName.VisibleIndex = 1
        Me.colBaseName.Width = 322
        '
        'colBaseDensity
        '
        Me.colBaseDensity.AppearanceHeader.Options.UseTextOptions = True
        Me.colBaseDensity.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colBaseDensity.Caption = "Density, g/mL"
        Me.colBaseDensity.DisplayFormat.FormatString = "{0:n2}"
        Me.colBaseDensity.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBaseDensity.FieldName = "BaseDensity"
        Me.colBaseDensity.Name = "colBaseDensity"
        Me.colBaseDensity.Visible = True
        Me.colBaseDensity.VisibleIndex = 2
        Me.colBaseDensity.Width = 100
        '
        'txtBaseName
        '
        Me.txtBaseName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBaseName.Location = New System.Drawing.Point(362, 33)
        Me.txtBaseName.Margin = New System.Windows.Forms.Padding(3, 1, 1, 2)
        Me.txtBaseName.MaxLength = 100
        Me.txtBaseName.Name = "txtBaseName"
        Me.txtBaseName.Size = New System.Drawing.Size(178, 20)
        Me.txtBaseName.TabIndex = 1
        '
        'cmdPrint
        '
        Me.cmdPrint.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPrint.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmdPrint.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.cmdPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPrint.Location = New System.Drawing.Point(706, 31)
        Me.cmdPrint.Margin = New System.Windows.Forms.Padding(1)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(108, 23)
        Me.cmdPrint.TabIndex = 6
        Me.cmdPrint.Tag = "4004"
        Me.cmdPrint.Text = "&Print List"
        Me.cmdPrint.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label2, 13)
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Margin = New System.Windows.Forms.Padding(0, 0, 0, 6)
        Me.Label2.Name = "Label2"
        Me.TableLayoutPanel1.SetRowSpan(Me.Label2, 2)
        Me.Label2.Size = New System.Drawing.Size(934, 24)
        Me.Label2.TabIndex = 15
        Me.Label2.Tag = "4010"
        Me.Label2.Text = "Components"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdEdit
        '
        Me.cmdEdit.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEdit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmdEdit.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.cmdEdit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdEdit.Location = New System.Drawing.Point(116, 31)
        Me.cmdEdit.Margin = New System.Windows.Forms.Padding(1)
        Me.cmdEdit.Name = "cmdEdit"
        Me.cmdEdit.Size = New System.Drawing.Size(108, 23)
        Me.cmdEdit.TabIndex = 8
        Me.cmdEdit.Tag = "4002"
        Me.cmdEdit.Text = "Edi&t Component"
        Me.cmdEdit.UseVisualStyleBackColor = False
        '
        'lblCurID
        '
        Me.lblCurID.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCurID.Location = New System.Drawing.Point(8, 399)
        Me.lblCurID.Margin = New System.Windows.Forms.Padding(3, 0, 0, 2)
        Me.lblCurID.Name = "lblCurID"
        Me.lblCurID.Size = New System.Drawing.Size(107, 20)
        Me.lblCurID.TabIndex = 14
        Me.lblCurID.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblCurID.Visible = False
        '
        'cmdDelete
        '
        Me.cmdDelete.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDelete.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDelete.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.cmdDelete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdDelete.Location = New System.Drawing.Point(706, 397)
        Me.cmdDelete.Margin = New System.Windows.Forms.Padding(1)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(108, 23)
        Me.cmdDelete.TabIndex = 11
        Me.cmdDelete.Tag = "4006"
        Me.cmdDelete.Text = "Delete Component"
        Me.cmdDelete.UseVisualStyleBackColor = False
        '
        'lblOldName
        '
        Me.lblOldName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblOldName.Location = New System.Drawing.Point(118, 399)
        Me.lblOldName.Margin = New System.Windows.Forms.Padding(3, 0, 0, 2)
        Me.lblOldName.Name = "lblOldName"
        Me.lblOldName.Size = New System.Drawing.Size(107, 20)
        Me.lblOldName.TabIndex = 13
        Me.lblOldName.Text = "0"
        Me.lblOldName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblOldName.Visible = False
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.Location = New System.Drawing.Point(228, 33)
        Me.Label3.Margin = New System.Windows.Forms.Padding(3, 0, 0, 2)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(42, 20)
        Me.Label3.TabIndex = 9
        Me.Label3.Tag = "4007"
        Me.Label3.Text = "Code :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCode
        '
        Me.txtCode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCode.Location = New System.Drawing.Point(273, 33)
        Me.txtCode.Margin = New System.Windows.Forms.Padding(3, 1, 1, 2)
        Me.txtCode.MaxLength = 20
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(35, 20)
        Me.txtCode.TabIndex = 0
        '
        'lblOldCode
        '
        Me.lblOldCode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblOldCode.Location = New System.Drawing.Point(818, 399)
        Me.lblOldCode.Margin = New System.Windows.Forms.Padding(3, 0, 0, 2)
        Me.lblOldCode.Name = "lblOldCode"
        Me.lblOldCode.Size = New System.Drawing.Size(107, 20)
        Me.lblOldCode.TabIndex = 12
        Me.lblOldCode.Text = "0"
        Me.lblOldCode.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblOldCode.Visible = False
        '
        'Label4
        '
        Me.Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.Location = New System.Drawing.Point(544, 33)
        Me.Label4.Margin = New System.Windows.Forms.Padding(3, 0, 0, 2)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(42, 20)
        Me.Label4.TabIndex = 16
        Me.Label4.Tag = "4009"
        Me.Label4.Text = "g/mL :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDensity
        '
        Me.txtDensity.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDensity.Location = New System.Drawing.Point(589, 33)
        Me.txtDensity.Margin = New System.Windows.Forms.Padding(3, 1, 1, 2)
        Me.txtDensity.MaxLength = 20
        Me.txtDensity.Name = "txtDensity"
        Me.txtDensity.Size = New System.Drawing.Size(35, 20)
        Me.txtDensity.TabIndex = 2
        '
        'lblOldDensity
        '
        Me.lblOldDensity.AutoSize = True
        Me.lblOldDensity.Location = New System.Drawing.Point(928, 30)
        Me.lblOldDensity.Name = "lblOldDensity"
        Me.lblOldDensity.Size = New System.Drawing.Size(3, 25)
        Me.lblOldDensity.TabIndex = 17
        Me.lblOldDensity.Text = "Label5"
        Me.lblOldDensity.Visible = False
        '
        'frmComponents
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(934, 426)
        Me.ControlBox = False
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmComponents"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Tag = "400"
        CType(Me.DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsBases, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.grSeries, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vvSeries, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DataSet As System.Data.DataSet
    Friend WithEvents dsBases As System.Data.DataTable
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents DataColumn3 As System.Data.DataColumn
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents cmdNew As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents grSeries As DevExpress.XtraGrid.GridControl
    Friend WithEvents vvSeries As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colRecID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBaseID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBaseName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtBaseName As System.Windows.Forms.TextBox
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmdEdit As System.Windows.Forms.Button
    Friend WithEvents lblCurID As System.Windows.Forms.Label
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents lblOldName As System.Windows.Forms.Label
    Friend WithEvents DataColumn4 As System.Data.DataColumn
    Friend WithEvents colBaseCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtCode As System.Windows.Forms.TextBox
    Friend WithEvents lblOldCode As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtDensity As System.Windows.Forms.TextBox
    Friend WithEvents DataColumn5 As System.Data.DataColumn
    Friend WithEvents colBaseDensity As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblOldDensity As System.Windows.Forms.Label
End Class
