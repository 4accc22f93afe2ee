<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRecipes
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
        Me.DataSet = New System.Data.DataSet
        Me.dsFormulas = New System.Data.DataTable
        Me.DataColumn5 = New System.Data.DataColumn
        Me.DataColumn6 = New System.Data.DataColumn
        Me.DataColumn7 = New System.Data.DataColumn
        Me.DataColumn8 = New System.Data.DataColumn
        Me.DataColumn9 = New System.Data.DataColumn
        Me.DataColumn12 = New System.Data.DataColumn
        Me.dsRecipe = New System.Data.DataTable
        Me.DataColumn1 = New System.Data.DataColumn
        Me.DataColumn2 = New System.Data.DataColumn
        Me.DataColumn3 = New System.Data.DataColumn
        Me.DataColumn4 = New System.Data.DataColumn
        Me.DataColumn10 = New System.Data.DataColumn
        Me.DataColumn11 = New System.Data.DataColumn
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.cmdSave = New System.Windows.Forms.Button
        Me.lblUpdate = New System.Windows.Forms.Label
        Me.cmdClose = New System.Windows.Forms.Button
        Me.cmdNew = New System.Windows.Forms.Button
        Me.grFormulas = New DevExpress.XtraGrid.GridControl
        Me.vvFormulas = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colRecipeID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colColorSerie = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colColorNo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colBaseName = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colSerieName = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colSaveDate = New DevExpress.XtraGrid.Columns.GridColumn
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmdEdit = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.txtNo = New DevExpress.XtraEditors.TextEdit
        Me.cmbGroup = New DevExpress.XtraEditors.ImageComboBoxEdit
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.grRecipe = New DevExpress.XtraGrid.GridControl
        Me.vvRecipe = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colRecDetID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPaintID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPaintCode = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPaintName = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAmount = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colRowID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.cmdAddRow = New System.Windows.Forms.Button
        Me.cmdDelRow = New System.Windows.Forms.Button
        Me.cmdEditRow = New System.Windows.Forms.Button
        Me.lblCurID = New System.Windows.Forms.Label
        Me.lblChanged = New System.Windows.Forms.Label
        Me.cmbBase = New DevExpress.XtraEditors.ImageComboBoxEdit
        Me.cmbSerie = New DevExpress.XtraEditors.ImageComboBoxEdit
        Me.cmdDelete = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        CType(Me.DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsFormulas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsRecipe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.grFormulas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vvFormulas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.txtNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbGroup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grRecipe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vvRecipe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel3.SuspendLayout()
        CType(Me.cmbBase.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSerie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataSet
        '
        Me.DataSet.DataSetName = "NewDataSet"
        Me.DataSet.Tables.AddRange(New System.Data.DataTable() {Me.dsFormulas, Me.dsRecipe})
        '
        'dsFormulas
        '
        Me.dsFormulas.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn5, Me.DataColumn6, Me.DataColumn7, Me.DataColumn8, Me.DataColumn9, Me.DataColumn12})
        Me.dsFormulas.TableName = "dsFormulas"
        '
        'DataColumn5
        '
        Me.DataColumn5.ColumnName = "RecipeID"
        Me.DataColumn5.DataType = GetType(Integer)
        '
        'DataColumn6
        '
        Me.DataColumn6.Caption = "Base"
        Me.DataColumn6.ColumnName = "BaseName"
        '
        'DataColumn7
        '
        Me.DataColumn7.Caption = "Serie"
        Me.DataColumn7.ColumnName = "SerieName"
        '
        'DataColumn8
        '
        Me.DataColumn8.Caption = "Group"
        Me.DataColumn8.ColumnName = "ColorSerie"
        '
        'DataColumn9
        '
        Me.DataColumn9.Caption = "Color No"
        Me.DataColumn9.ColumnName = "ColorNo"
        '
        'DataColumn12
        '
        Me.DataColumn12.Caption = "Last Update"
        Me.DataColumn12.ColumnName = "SaveDate"
        Me.DataColumn12.DataType = GetType(Date)
        '
        'dsRecipe
        '
        Me.dsRecipe.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn3, Me.DataColumn4, Me.DataColumn10, Me.DataColumn11})
        Me.dsRecipe.TableName = "dsRecipe"
        '
        'DataColumn1
        '
        Me.DataColumn1.ColumnName = "RecDetID"
        Me.DataColumn1.DataType = GetType(Integer)
        '
        'DataColumn2
        '
        Me.DataColumn2.ColumnName = "PaintID"
        Me.DataColumn2.DataType = GetType(Integer)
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
        Me.DataColumn11.ColumnName = "RowID"
        Me.DataColumn11.DataType = GetType(Integer)
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TableLayoutPanel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.TableLayoutPanel1.ColumnCount = 10
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.cmdSave, 7, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblUpdate, 5, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.cmdClose, 8, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.cmdNew, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.grFormulas, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.cmdPrint, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.cmdEdit, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox1, 5, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.cmdDelete, 4, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 6, 2)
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
        Me.TableLayoutPanel1.TabIndex = 1
        Me.TableLayoutPanel1.Tag = "5001"
        '
        'cmdSave
        '
        Me.cmdSave.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSave.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.cmdSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSave.Location = New System.Drawing.Point(710, 31)
        Me.cmdSave.Margin = New System.Windows.Forms.Padding(1, 1, 3, 1)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(106, 23)
        Me.cmdSave.TabIndex = 2
        Me.cmdSave.Tag = "5003"
        Me.cmdSave.Text = "Sav&e"
        Me.cmdSave.UseVisualStyleBackColor = False
        '
        'lblUpdate
        '
        Me.lblUpdate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblUpdate.Location = New System.Drawing.Point(470, 33)
        Me.lblUpdate.Margin = New System.Windows.Forms.Padding(3, 0, 0, 2)
        Me.lblUpdate.Name = "lblUpdate"
        Me.lblUpdate.Size = New System.Drawing.Size(129, 20)
        Me.lblUpdate.TabIndex = 12
        Me.lblUpdate.Tag = "504"
        Me.lblUpdate.Text = "1234"
        Me.lblUpdate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblUpdate.Visible = False
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.SystemColors.Control
        Me.cmdClose.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmdClose.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.cmdClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdClose.Location = New System.Drawing.Point(820, 31)
        Me.cmdClose.Margin = New System.Windows.Forms.Padding(1)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(108, 23)
        Me.cmdClose.TabIndex = 3
        Me.cmdClose.Tag = "5005"
        Me.cmdClose.Text = "C&lose"
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'cmdNew
        '
        Me.cmdNew.BackColor = System.Drawing.SystemColors.Control
        Me.cmdNew.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmdNew.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.cmdNew.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdNew.Location = New System.Drawing.Point(116, 31)
        Me.cmdNew.Margin = New System.Windows.Forms.Padding(1)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(108, 23)
        Me.cmdNew.TabIndex = 4
        Me.cmdNew.Tag = "5001"
        Me.cmdNew.Text = "Ne&w Formula"
        Me.cmdNew.UseVisualStyleBackColor = False
        '
        'grFormulas
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.grFormulas, 4)
        Me.grFormulas.DataMember = "dsFormulas"
        Me.grFormulas.DataSource = Me.DataSet
        Me.grFormulas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grFormulas.Location = New System.Drawing.Point(8, 64)
        Me.grFormulas.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grFormulas.MainView = Me.vvFormulas
        Me.grFormulas.Margin = New System.Windows.Forms.Padding(3, 9, 3, 3)
        Me.grFormulas.Name = "grFormulas"
        Me.grFormulas.Size = New System.Drawing.Size(456, 354)
        Me.grFormulas.TabIndex = 6
        Me.grFormulas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.vvFormulas})
        '
        'vvFormulas
        '
        Me.vvFormulas.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.vvFormulas.Appearance.OddRow.Options.UseBackColor = True
        Me.vvFormulas.AppearancePrint.EvenRow.BackColor = System.Drawing.Color.White
        Me.vvFormulas.AppearancePrint.EvenRow.BorderColor = System.Drawing.Color.Black
        Me.vvFormulas.AppearancePrint.EvenRow.Options.UseBackColor = True
        Me.vvFormulas.AppearancePrint.EvenRow.Options.UseBorderColor = True
        Me.vvFormulas.AppearancePrint.FilterPanel.BackColor = System.Drawing.Color.Gainsboro
        Me.vvFormulas.AppearancePrint.FilterPanel.Options.UseBackColor = True
        Me.vvFormulas.AppearancePrint.FooterPanel.BackColor = System.Drawing.Color.Gainsboro
        Me.vvFormulas.AppearancePrint.FooterPanel.Options.UseBackColor = True
        Me.vvFormulas.AppearancePrint.GroupFooter.BackColor = System.Drawing.Color.WhiteSmoke
        Me.vvFormulas.AppearancePrint.GroupFooter.Options.UseBackColor = True
        Me.vvFormulas.AppearancePrint.GroupRow.BackColor = System.Drawing.Color.WhiteSmoke
        Me.vvFormulas.AppearancePrint.GroupRow.Options.UseBackColor = True
        Me.vvFormulas.AppearancePrint.HeaderPanel.BackColor = System.Drawing.Color.Gainsboro
        Me.vvFormulas.AppearancePrint.HeaderPanel.Options.UseBackColor = True
        Me.vvFormulas.AppearancePrint.Lines.BackColor = System.Drawing.Color.Black
        Me.vvFormulas.AppearancePrint.Lines.BorderColor = System.Drawing.Color.Black
        Me.vvFormulas.AppearancePrint.Lines.Options.UseBackColor = True
        Me.vvFormulas.AppearancePrint.Lines.Options.UseBorderColor = True
        Me.vvFormulas.AppearancePrint.OddRow.BackColor = System.Drawing.Color.WhiteSmoke
        Me.vvFormulas.AppearancePrint.OddRow.BorderColor = System.Drawing.Color.Black
        Me.vvFormulas.AppearancePrint.OddRow.Options.UseBackColor = True
        Me.vvFormulas.AppearancePrint.OddRow.Options.UseBorderColor = True
        Me.vvFormulas.AppearancePrint.Row.BorderColor = System.Drawing.Color.Black
        Me.vvFormulas.AppearancePrint.Row.Options.UseBorderColor = True
        Me.vvFormulas.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colRecipeID, Me.colColorSerie, Me.colColorNo, Me.colBaseName, Me.colSerieName, Me.colSaveDate})
        Me.vvFormulas.GridControl = Me.grFormulas
        Me.vvFormulas.Name = "vvFormulas"
        Me.vvFormulas.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.vvFormulas.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.vvFormulas.OptionsBehavior.Editable = False
        Me.vvFormulas.OptionsBehavior.ReadOnly = True
        Me.vvFormulas.OptionsPrint.EnableAppearanceEvenRow = True
        Me.vvFormulas.OptionsPrint.EnableAppearanceOddRow = True
        Me.vvFormulas.OptionsPrint.PrintFooter = False
        Me.vvFormulas.OptionsPrint.UsePrintStyles = True
        Me.vvFormulas.OptionsSelection.InvertSelection = True
        Me.vvFormulas.OptionsView.EnableAppearanceEvenRow = True
        Me.vvFormulas.OptionsView.EnableAppearanceOddRow = True
        Me.vvFormulas.OptionsView.RowAutoHeight = True
        Me.vvFormulas.OptionsView.ShowFooter = True
        Me.vvFormulas.OptionsView.ShowGroupPanel = False
        '
        'colRecipeID
        '
        Me.colRecipeID.FieldName = "RecipeID"
        Me.colRecipeID.Name = "colRecipeID"
        Me.colRecipeID.OptionsColumn.AllowShowHide = False
        Me.colRecipeID.OptionsColumn.ReadOnly = True
        Me.colRecipeID.OptionsColumn.ShowInCustomizationForm = False
        '
        'colColorSerie
        '
        Me.colColorSerie.FieldName = "ColorSerie"
        Me.colColorSerie.Name = "colColorSerie"
        Me.colColorSerie.OptionsColumn.ReadOnly = True
        Me.colColorSerie.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count)})
        Me.colColorSerie.Visible = True
        Me.colColorSerie.VisibleIndex = 0
        Me.colColorSerie.Width = 56
        '
        'colColorNo
        '
        Me.colColorNo.FieldName = "ColorNo"
        Me.colColorNo.Name = "colColorNo"
        Me.colColorNo.OptionsColumn.ReadOnly = True
        Me.colColorNo.Visible = True
        Me.colColorNo.VisibleIndex = 1
        Me.colColorNo.Width = 110
        '
        'colBaseName
        '
        Me.colBaseName.FieldName = "BaseName"
        Me.colBaseName.Name = "colBaseName"
        Me.colBaseName.OptionsColumn.ReadOnly = True
        Me.colBaseName.Visible = True
        Me.colBaseName.VisibleIndex = 3
        Me.colBaseName.Width = 90
        '
        'colSerieName
        '
        Me.colSerieName.FieldName = "SerieName"
        Me.colSerieName.Name = "colSerieName"
        Me.colSerieName.OptionsColumn.ReadOnly = True
        Me.colSerieName.Visible = True
        Me.colSerieName.VisibleIndex = 4
        Me.colSerieName.Width = 102
        '
        'colSaveDate
        '
        Me.colSaveDate.AppearanceCell.Options.UseTextOptions = True
        Me.colSaveDate.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colSaveDate.DisplayFormat.FormatString = "dd.MM.yy HH:mm:ss"
        Me.colSaveDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colSaveDate.FieldName = "SaveDate"
        Me.colSaveDate.Name = "colSaveDate"
        Me.colSaveDate.OptionsColumn.ReadOnly = True
        Me.colSaveDate.Visible = True
        Me.colSaveDate.VisibleIndex = 2
        Me.colSaveDate.Width = 80
        '
        'cmdPrint
        '
        Me.cmdPrint.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPrint.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmdPrint.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.cmdPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPrint.Location = New System.Drawing.Point(6, 31)
        Me.cmdPrint.Margin = New System.Windows.Forms.Padding(1)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(108, 23)
        Me.cmdPrint.TabIndex = 5
        Me.cmdPrint.Tag = "5004"
        Me.cmdPrint.Text = "&Print Formula List"
        Me.cmdPrint.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label2, 10)
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Margin = New System.Windows.Forms.Padding(0, 0, 0, 6)
        Me.Label2.Name = "Label2"
        Me.TableLayoutPanel1.SetRowSpan(Me.Label2, 2)
        Me.Label2.Size = New System.Drawing.Size(934, 24)
        Me.Label2.TabIndex = 14
        Me.Label2.Tag = "5014"
        Me.Label2.Text = "Formulas"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdEdit
        '
        Me.cmdEdit.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEdit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmdEdit.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.cmdEdit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdEdit.Location = New System.Drawing.Point(226, 31)
        Me.cmdEdit.Margin = New System.Windows.Forms.Padding(1)
        Me.cmdEdit.Name = "cmdEdit"
        Me.cmdEdit.Size = New System.Drawing.Size(108, 23)
        Me.cmdEdit.TabIndex = 7
        Me.cmdEdit.Tag = "5002"
        Me.cmdEdit.Text = "Edi&t Formula"
        Me.cmdEdit.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.SetColumnSpan(Me.GroupBox1, 4)
        Me.GroupBox1.Controls.Add(Me.TableLayoutPanel2)
        Me.GroupBox1.Location = New System.Drawing.Point(470, 58)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(456, 360)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Tag = "5002"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 6
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.txtNo, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.cmbGroup, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label1, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label4, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.grRecipe, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label5, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label6, 4, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel3, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.cmbBase, 3, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.cmbSerie, 4, 1)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 16)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 5
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(450, 341)
        Me.TableLayoutPanel2.TabIndex = 0
        Me.TableLayoutPanel2.Tag = "5003"
        '
        'txtNo
        '
        Me.txtNo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNo.EnterMoveNextControl = True
        Me.txtNo.Location = New System.Drawing.Point(86, 24)
        Me.txtNo.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNo.Name = "txtNo"
        Me.txtNo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.txtNo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtNo.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.txtNo.Properties.MaxLength = 50
        Me.txtNo.Size = New System.Drawing.Size(142, 20)
        Me.txtNo.TabIndex = 1
        '
        'cmbGroup
        '
        Me.cmbGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbGroup.EnterMoveNextControl = True
        Me.cmbGroup.Location = New System.Drawing.Point(6, 24)
        Me.cmbGroup.Margin = New System.Windows.Forms.Padding(1)
        Me.cmbGroup.Name = "cmbGroup"
        Me.cmbGroup.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.cmbGroup.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbGroup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbGroup.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbGroup.Properties.PopupSizeable = True
        Me.cmbGroup.Size = New System.Drawing.Size(78, 20)
        Me.cmbGroup.TabIndex = 0
        Me.cmbGroup.Tag = "501"
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(6, 3)
        Me.Label1.Margin = New System.Windows.Forms.Padding(1, 1, 1, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 20)
        Me.Label1.TabIndex = 9
        Me.Label1.Tag = "5007"
        Me.Label1.Text = "Color Group"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(86, 3)
        Me.Label4.Margin = New System.Windows.Forms.Padding(1, 1, 1, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(142, 20)
        Me.Label4.TabIndex = 9
        Me.Label4.Tag = "5008"
        Me.Label4.Text = "Color No"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grRecipe
        '
        Me.grRecipe.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.SetColumnSpan(Me.grRecipe, 4)
        Me.grRecipe.DataMember = "dsRecipe"
        Me.grRecipe.DataSource = Me.DataSet
        Me.grRecipe.Location = New System.Drawing.Point(6, 49)
        Me.grRecipe.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grRecipe.MainView = Me.vvRecipe
        Me.grRecipe.Margin = New System.Windows.Forms.Padding(1, 3, 1, 3)
        Me.grRecipe.Name = "grRecipe"
        Me.grRecipe.Size = New System.Drawing.Size(438, 259)
        Me.grRecipe.TabIndex = 4
        Me.grRecipe.Tag = ""
        Me.grRecipe.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.vvRecipe})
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
        Me.vvRecipe.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colRecDetID, Me.colPaintID, Me.colPaintCode, Me.colPaintName, Me.colAmount, Me.colRowID})
        Me.vvRecipe.GridControl = Me.grRecipe
        Me.vvRecipe.Name = "vvRecipe"
        Me.vvRecipe.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.vvRecipe.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.vvRecipe.OptionsPrint.EnableAppearanceEvenRow = True
        Me.vvRecipe.OptionsPrint.EnableAppearanceOddRow = True
        Me.vvRecipe.OptionsPrint.PrintFooter = False
        Me.vvRecipe.OptionsPrint.UsePrintStyles = True
        Me.vvRecipe.OptionsSelection.InvertSelection = True
        Me.vvRecipe.OptionsView.EnableAppearanceEvenRow = True
        Me.vvRecipe.OptionsView.EnableAppearanceOddRow = True
        Me.vvRecipe.OptionsView.RowAutoHeight = True
        Me.vvRecipe.OptionsView.ShowGroupPanel = False
        Me.vvRecipe.OptionsView.ShowIndicator = False
        '
        'colRecDetID
        '
        Me.colRecDetID.FieldName = "RecDetID"
        Me.colRecDetID.Name = "colRecDetID"
        Me.colRecDetID.OptionsColumn.AllowEdit = False
        Me.colRecDetID.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.colRecDetID.OptionsColumn.AllowShowHide = False
        Me.colRecDetID.OptionsColumn.ReadOnly = True
        Me.colRecDetID.OptionsColumn.ShowInCustomizationForm = False
        Me.colRecDetID.OptionsColumn.ShowInExpressionEditor = False
        '
        'colPaintID
        '
        Me.colPaintID.FieldName = "PaintID"
        Me.colPaintID.Name = "colPaintID"
        Me.colPaintID.OptionsColumn.AllowEdit = False
        Me.colPaintID.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.colPaintID.OptionsColumn.AllowShowHide = False
        Me.colPaintID.OptionsColumn.ReadOnly = True
        Me.colPaintID.OptionsColumn.ShowInCustomizationForm = False
        Me.colPaintID.OptionsColumn.ShowInExpressionEditor = False
        '
        'colPaintCode
        '
        Me.colPaintCode.AppearanceHeader.Options.UseTextOptions = True
        Me.colPaintCode.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colPaintCode.FieldName = "PaintCode"
        Me.colPaintCode.Name = "colPaintCode"
        Me.colPaintCode.OptionsColumn.AllowEdit = False
        Me.colPaintCode.OptionsColumn.ReadOnly = True
        Me.colPaintCode.Visible = True
        Me.colPaintCode.VisibleIndex = 0
        Me.colPaintCode.Width = 70
        '
        'colPaintName
        '
        Me.colPaintName.AppearanceHeader.Options.UseTextOptions = True
        Me.colPaintName.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colPaintName.FieldName = "PaintName"
        Me.colPaintName.Name = "colPaintName"
        Me.colPaintName.OptionsColumn.AllowEdit = False
        Me.colPaintName.OptionsColumn.ReadOnly = True
        Me.colPaintName.Visible = True
        Me.colPaintName.VisibleIndex = 1
        Me.colPaintName.Width = 182
        '
        'colAmount
        '
        Me.colAmount.AppearanceHeader.Options.UseTextOptions = True
        Me.colAmount.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colAmount.DisplayFormat.FormatString = "{0:n4}"
        Me.colAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colAmount.FieldName = "Amount"
        Me.colAmount.Name = "colAmount"
        Me.colAmount.Visible = True
        Me.colAmount.VisibleIndex = 2
        Me.colAmount.Width = 80
        '
        'colRowID
        '
        Me.colRowID.FieldName = "RowID"
        Me.colRowID.Name = "colRowID"
        Me.colRowID.OptionsColumn.AllowEdit = False
        Me.colRowID.OptionsColumn.AllowShowHide = False
        Me.colRowID.OptionsColumn.ReadOnly = True
        Me.colRowID.OptionsColumn.ShowInCustomizationForm = False
        Me.colRowID.OptionsColumn.ShowInExpressionEditor = False
        '
        'Label5
        '
        Me.Label5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(230, 3)
        Me.Label5.Margin = New System.Windows.Forms.Padding(1, 1, 1, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(106, 20)
        Me.Label5.TabIndex = 9
        Me.Label5.Tag = "5009"
        Me.Label5.Text = "Base"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(338, 3)
        Me.Label6.Margin = New System.Windows.Forms.Padding(1, 1, 1, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(106, 20)
        Me.Label6.TabIndex = 9
        Me.Label6.Tag = "5010"
        Me.Label6.Text = "Serie"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 5
        Me.TableLayoutPanel2.SetColumnSpan(Me.TableLayoutPanel3, 4)
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.cmdAddRow, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.cmdDelRow, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.cmdEditRow, 4, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.lblCurID, 3, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.lblChanged, 1, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(5, 311)
        Me.TableLayoutPanel3.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(440, 25)
        Me.TableLayoutPanel3.TabIndex = 10
        '
        'cmdAddRow
        '
        Me.cmdAddRow.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdAddRow.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAddRow.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.cmdAddRow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAddRow.Location = New System.Drawing.Point(1, 1)
        Me.cmdAddRow.Margin = New System.Windows.Forms.Padding(1)
        Me.cmdAddRow.Name = "cmdAddRow"
        Me.cmdAddRow.Size = New System.Drawing.Size(98, 23)
        Me.cmdAddRow.TabIndex = 0
        Me.cmdAddRow.Tag = "5011"
        Me.cmdAddRow.Text = "&Add Row"
        Me.cmdAddRow.UseVisualStyleBackColor = False
        '
        'cmdDelRow
        '
        Me.cmdDelRow.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDelRow.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDelRow.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.cmdDelRow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdDelRow.Location = New System.Drawing.Point(171, 1)
        Me.cmdDelRow.Margin = New System.Windows.Forms.Padding(1)
        Me.cmdDelRow.Name = "cmdDelRow"
        Me.cmdDelRow.Size = New System.Drawing.Size(98, 23)
        Me.cmdDelRow.TabIndex = 2
        Me.cmdDelRow.Tag = "5012"
        Me.cmdDelRow.Text = "Delete Row"
        Me.cmdDelRow.UseVisualStyleBackColor = False
        '
        'cmdEditRow
        '
        Me.cmdEditRow.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdEditRow.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEditRow.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.cmdEditRow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdEditRow.Location = New System.Drawing.Point(341, 1)
        Me.cmdEditRow.Margin = New System.Windows.Forms.Padding(1)
        Me.cmdEditRow.Name = "cmdEditRow"
        Me.cmdEditRow.Size = New System.Drawing.Size(98, 23)
        Me.cmdEditRow.TabIndex = 1
        Me.cmdEditRow.Tag = "5013"
        Me.cmdEditRow.Text = "Edit Row"
        Me.cmdEditRow.UseVisualStyleBackColor = False
        '
        'lblCurID
        '
        Me.lblCurID.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCurID.Location = New System.Drawing.Point(273, 3)
        Me.lblCurID.Margin = New System.Windows.Forms.Padding(3, 0, 0, 2)
        Me.lblCurID.Name = "lblCurID"
        Me.lblCurID.Size = New System.Drawing.Size(67, 20)
        Me.lblCurID.TabIndex = 13
        Me.lblCurID.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblCurID.Visible = False
        '
        'lblChanged
        '
        Me.lblChanged.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblChanged.Location = New System.Drawing.Point(103, 3)
        Me.lblChanged.Margin = New System.Windows.Forms.Padding(3, 0, 0, 2)
        Me.lblChanged.Name = "lblChanged"
        Me.lblChanged.Size = New System.Drawing.Size(67, 20)
        Me.lblChanged.TabIndex = 12
        Me.lblChanged.Text = "0"
        Me.lblChanged.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblChanged.Visible = False
        '
        'cmbBase
        '
        Me.cmbBase.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbBase.EnterMoveNextControl = True
        Me.cmbBase.Location = New System.Drawing.Point(230, 24)
        Me.cmbBase.Margin = New System.Windows.Forms.Padding(1)
        Me.cmbBase.Name = "cmbBase"
        Me.cmbBase.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbBase.Properties.Appearance.Options.UseFont = True
        Me.cmbBase.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.cmbBase.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbBase.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbBase.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbBase.Properties.PopupSizeable = True
        Me.cmbBase.Size = New System.Drawing.Size(106, 20)
        Me.cmbBase.TabIndex = 2
        Me.cmbBase.Tag = "502"
        '
        'cmbSerie
        '
        Me.cmbSerie.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbSerie.EnterMoveNextControl = True
        Me.cmbSerie.Location = New System.Drawing.Point(338, 24)
        Me.cmbSerie.Margin = New System.Windows.Forms.Padding(1)
        Me.cmbSerie.Name = "cmbSerie"
        Me.cmbSerie.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmbSerie.Properties.Appearance.Options.UseFont = True
        Me.cmbSerie.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.cmbSerie.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbSerie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSerie.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbSerie.Properties.PopupSizeable = True
        Me.cmbSerie.Size = New System.Drawing.Size(106, 20)
        Me.cmbSerie.TabIndex = 3
        Me.cmbSerie.Tag = "503"
        '
        'cmdDelete
        '
        Me.cmdDelete.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdDelete.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDelete.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.cmdDelete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdDelete.Location = New System.Drawing.Point(336, 31)
        Me.cmdDelete.Margin = New System.Windows.Forms.Padding(1)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(108, 23)
        Me.cmdDelete.TabIndex = 10
        Me.cmdDelete.Tag = "5006"
        Me.cmdDelete.Text = "Delete Formula"
        Me.cmdDelete.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.Location = New System.Drawing.Point(602, 33)
        Me.Label3.Margin = New System.Windows.Forms.Padding(3, 0, 0, 2)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(107, 20)
        Me.Label3.TabIndex = 12
        Me.Label3.Tag = "5050"
        Me.Label3.Text = "1234"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label3.Visible = False
        '
        'frmRecipes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(934, 426)
        Me.ControlBox = False
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRecipes"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Tag = "500"
        CType(Me.DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsFormulas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsRecipe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.grFormulas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vvFormulas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        CType(Me.txtNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbGroup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grRecipe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vvRecipe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel3.ResumeLayout(False)
        CType(Me.cmbBase.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSerie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DataSet As System.Data.DataSet
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents cmdNew As System.Windows.Forms.Button
    Friend WithEvents grFormulas As DevExpress.XtraGrid.GridControl
    Friend WithEvents vvFormulas As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmdEdit As System.Windows.Forms.Button
    Friend WithEvents lblCurID As System.Windows.Forms.Label
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents lblChanged As System.Windows.Forms.Label
    Friend WithEvents dsFormulas As System.Data.DataTable
    Friend WithEvents DataColumn5 As System.Data.DataColumn
    Friend WithEvents DataColumn6 As System.Data.DataColumn
    Friend WithEvents DataColumn7 As System.Data.DataColumn
    Friend WithEvents DataColumn8 As System.Data.DataColumn
    Friend WithEvents DataColumn9 As System.Data.DataColumn
    Friend WithEvents colRecipeID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colColorSerie As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colColorNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBaseName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSerieName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cmdAddRow As System.Windows.Forms.Button
    Friend WithEvents cmdDelRow As System.Windows.Forms.Button
    Friend WithEvents cmdEditRow As System.Windows.Forms.Button
    Friend WithEvents grRecipe As DevExpress.XtraGrid.GridControl
    Friend WithEvents vvRecipe As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cmbGroup As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents cmbBase As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents cmbSerie As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents txtNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dsRecipe As System.Data.DataTable
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents DataColumn3 As System.Data.DataColumn
    Friend WithEvents DataColumn4 As System.Data.DataColumn
    Friend WithEvents DataColumn10 As System.Data.DataColumn
    Friend WithEvents colRecDetID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPaintID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPaintCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPaintName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblUpdate As System.Windows.Forms.Label
    Friend WithEvents DataColumn11 As System.Data.DataColumn
    Friend WithEvents colRowID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DataColumn12 As System.Data.DataColumn
    Friend WithEvents colSaveDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Label3 As System.Windows.Forms.Label

End Class
