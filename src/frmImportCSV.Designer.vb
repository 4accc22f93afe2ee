<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImportCSV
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.prgCSV = New DevExpress.XtraEditors.ProgressBarControl()
        Me.cmdSelect = New System.Windows.Forms.Button()
        Me.lblFileName = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cmdImport = New System.Windows.Forms.Button()
        Me.cmbSerie = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbBase = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.grFormulas = New DevExpress.XtraGrid.GridControl()
        Me.DataSet = New System.Data.DataSet()
        Me.dsFormulas = New System.Data.DataTable()
        Me.DataColumn5 = New System.Data.DataColumn()
        Me.DataColumn6 = New System.Data.DataColumn()
        Me.DataColumn8 = New System.Data.DataColumn()
        Me.DataColumn9 = New System.Data.DataColumn()
        Me.DataColumn12 = New System.Data.DataColumn()
        Me.DataColumn1 = New System.Data.DataColumn()
        Me.DataColumn2 = New System.Data.DataColumn()
        Me.DataColumn3 = New System.Data.DataColumn()
        Me.vvFormulas = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colRecipeID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colColorSerie = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colColorNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBaseName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOrderID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSaveDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRowSelected = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.colColSeriID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GroupBox1.SuspendLayout()
        CType(Me.prgCSV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.cmbSerie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBase.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.grFormulas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsFormulas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vvFormulas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.prgCSV)
        Me.GroupBox1.Controls.Add(Me.cmdSelect)
        Me.GroupBox1.Controls.Add(Me.lblFileName)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(688, 49)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " CSV File "
        '
        'prgCSV
        '
        Me.prgCSV.EditValue = 10
        Me.prgCSV.Location = New System.Drawing.Point(8, 19)
        Me.prgCSV.Name = "prgCSV"
        Me.prgCSV.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.prgCSV.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.prgCSV.Properties.ShowTitle = True
        Me.prgCSV.Size = New System.Drawing.Size(573, 20)
        Me.prgCSV.TabIndex = 4
        Me.prgCSV.Visible = False
        '
        'cmdSelect
        '
        Me.cmdSelect.Location = New System.Drawing.Point(587, 14)
        Me.cmdSelect.Name = "cmdSelect"
        Me.cmdSelect.Size = New System.Drawing.Size(93, 28)
        Me.cmdSelect.TabIndex = 1
        Me.cmdSelect.Text = "Select File"
        Me.cmdSelect.UseVisualStyleBackColor = True
        '
        'lblFileName
        '
        Me.lblFileName.Location = New System.Drawing.Point(5, 14)
        Me.lblFileName.Name = "lblFileName"
        Me.lblFileName.Size = New System.Drawing.Size(576, 28)
        Me.lblFileName.TabIndex = 0
        Me.lblFileName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cmdImport)
        Me.GroupBox2.Controls.Add(Me.cmbSerie)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.cmbBase)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 67)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(688, 41)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = " Import Info "
        '
        'cmdImport
        '
        Me.cmdImport.Location = New System.Drawing.Point(607, 10)
        Me.cmdImport.Name = "cmdImport"
        Me.cmdImport.Size = New System.Drawing.Size(73, 26)
        Me.cmdImport.TabIndex = 4
        Me.cmdImport.Text = "Import"
        Me.cmdImport.UseVisualStyleBackColor = True
        '
        'cmbSerie
        '
        Me.cmbSerie.EnterMoveNextControl = True
        Me.cmbSerie.Location = New System.Drawing.Point(393, 14)
        Me.cmbSerie.Margin = New System.Windows.Forms.Padding(1)
        Me.cmbSerie.Name = "cmbSerie"
        Me.cmbSerie.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.cmbSerie.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbSerie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSerie.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbSerie.Properties.PopupSizeable = True
        Me.cmbSerie.Size = New System.Drawing.Size(210, 20)
        Me.cmbSerie.TabIndex = 3
        Me.cmbSerie.Tag = "501"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(336, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Serie :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbBase
        '
        Me.cmbBase.EnterMoveNextControl = True
        Me.cmbBase.Location = New System.Drawing.Point(122, 14)
        Me.cmbBase.Margin = New System.Windows.Forms.Padding(1)
        Me.cmbBase.Name = "cmbBase"
        Me.cmbBase.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.cmbBase.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbBase.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbBase.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbBase.Properties.PopupSizeable = True
        Me.cmbBase.Size = New System.Drawing.Size(210, 20)
        Me.cmbBase.TabIndex = 1
        Me.cmbBase.Tag = "501"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(50, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Base :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.grFormulas)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 114)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(688, 246)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = " File Content "
        '
        'grFormulas
        '
        Me.grFormulas.DataMember = "dsFormulas"
        Me.grFormulas.DataSource = Me.DataSet
        Me.grFormulas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grFormulas.Location = New System.Drawing.Point(3, 16)
        Me.grFormulas.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grFormulas.MainView = Me.vvFormulas
        Me.grFormulas.Margin = New System.Windows.Forms.Padding(3, 9, 3, 3)
        Me.grFormulas.Name = "grFormulas"
        Me.grFormulas.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1})
        Me.grFormulas.Size = New System.Drawing.Size(682, 227)
        Me.grFormulas.TabIndex = 7
        Me.grFormulas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.vvFormulas})
        '
        'DataSet
        '
        Me.DataSet.DataSetName = "NewDataSet"
        Me.DataSet.Tables.AddRange(New System.Data.DataTable() {Me.dsFormulas})
        '
        'dsFormulas
        '
        Me.dsFormulas.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn5, Me.DataColumn6, Me.DataColumn8, Me.DataColumn9, Me.DataColumn12, Me.DataColumn1, Me.DataColumn2, Me.DataColumn3})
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
        'DataColumn1
        '
        Me.DataColumn1.ColumnName = "OrderID"
        Me.DataColumn1.DataType = GetType(Integer)
        '
        'DataColumn2
        '
        Me.DataColumn2.Caption = ""
        Me.DataColumn2.ColumnName = "RowSelected"
        Me.DataColumn2.DataType = GetType(Boolean)
        '
        'DataColumn3
        '
        Me.DataColumn3.ColumnName = "ColSeriID"
        Me.DataColumn3.DataType = GetType(Integer)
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
        Me.vvFormulas.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colRecipeID, Me.colColorSerie, Me.colColorNo, Me.colBaseName, Me.colOrderID, Me.colSaveDate, Me.colRowSelected, Me.colColSeriID})
        Me.vvFormulas.GridControl = Me.grFormulas
        Me.vvFormulas.Name = "vvFormulas"
        Me.vvFormulas.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.vvFormulas.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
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
        Me.vvFormulas.OptionsView.ShowIndicator = False
        '
        'colRecipeID
        '
        Me.colRecipeID.FieldName = "RecipeID"
        Me.colRecipeID.Name = "colRecipeID"
        Me.colRecipeID.OptionsColumn.AllowEdit = False
        Me.colRecipeID.OptionsColumn.AllowShowHide = False
        Me.colRecipeID.OptionsColumn.ReadOnly = True
        Me.colRecipeID.OptionsColumn.ShowInCustomizationForm = False
        Me.colRecipeID.OptionsColumn.ShowInExpressionEditor = False
        '
        'colColorSerie
        '
        Me.colColorSerie.FieldName = "ColorSerie"
        Me.colColorSerie.Name = "colColorSerie"
        Me.colColorSerie.OptionsColumn.AllowEdit = False
        Me.colColorSerie.OptionsColumn.ReadOnly = True
        Me.colColorSerie.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count)})
        Me.colColorSerie.Visible = True
        Me.colColorSerie.VisibleIndex = 1
        Me.colColorSerie.Width = 108
        '
        'colColorNo
        '
        Me.colColorNo.FieldName = "ColorNo"
        Me.colColorNo.Name = "colColorNo"
        Me.colColorNo.OptionsColumn.AllowEdit = False
        Me.colColorNo.OptionsColumn.ReadOnly = True
        Me.colColorNo.Visible = True
        Me.colColorNo.VisibleIndex = 2
        Me.colColorNo.Width = 213
        '
        'colBaseName
        '
        Me.colBaseName.FieldName = "BaseName"
        Me.colBaseName.Name = "colBaseName"
        Me.colBaseName.OptionsColumn.AllowEdit = False
        Me.colBaseName.OptionsColumn.ReadOnly = True
        Me.colBaseName.Visible = True
        Me.colBaseName.VisibleIndex = 4
        Me.colBaseName.Width = 214
        '
        'colOrderID
        '
        Me.colOrderID.FieldName = "OrderID"
        Me.colOrderID.Name = "colOrderID"
        Me.colOrderID.OptionsColumn.AllowEdit = False
        Me.colOrderID.OptionsColumn.AllowShowHide = False
        Me.colOrderID.OptionsColumn.ReadOnly = True
        Me.colOrderID.OptionsColumn.ShowInCustomizationForm = False
        Me.colOrderID.OptionsColumn.ShowInExpressionEditor = False
        Me.colOrderID.Width = 102
        '
        'colSaveDate
        '
        Me.colSaveDate.AppearanceCell.Options.UseTextOptions = True
        Me.colSaveDate.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colSaveDate.DisplayFormat.FormatString = "dd.MM.yyyy HH:mm"
        Me.colSaveDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colSaveDate.FieldName = "SaveDate"
        Me.colSaveDate.Name = "colSaveDate"
        Me.colSaveDate.OptionsColumn.AllowEdit = False
        Me.colSaveDate.OptionsColumn.FixedWidth = True
        Me.colSaveDate.OptionsColumn.ReadOnly = True
        Me.colSaveDate.Visible = True
        Me.colSaveDate.VisibleIndex = 3
        Me.colSaveDate.Width = 120
        '
        'colRowSelected
        '
        Me.colRowSelected.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.colRowSelected.FieldName = "RowSelected"
        Me.colRowSelected.Name = "colRowSelected"
        Me.colRowSelected.Visible = True
        Me.colRowSelected.VisibleIndex = 0
        Me.colRowSelected.Width = 25
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'colColSeriID
        '
        Me.colColSeriID.FieldName = "ColSeriID"
        Me.colColSeriID.Name = "colColSeriID"
        Me.colColSeriID.OptionsColumn.AllowEdit = False
        Me.colColSeriID.OptionsColumn.AllowShowHide = False
        Me.colColSeriID.OptionsColumn.ReadOnly = True
        Me.colColSeriID.OptionsColumn.ShowInCustomizationForm = False
        Me.colColSeriID.OptionsColumn.ShowInExpressionEditor = False
        '
        'frmImportCSV
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(712, 372)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmImportCSV"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Import Formulas from CSV File"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.prgCSV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.cmbSerie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBase.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.grFormulas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsFormulas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vvFormulas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdSelect As System.Windows.Forms.Button
    Friend WithEvents lblFileName As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbBase As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbSerie As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents DataSet As System.Data.DataSet
    Friend WithEvents dsFormulas As System.Data.DataTable
    Friend WithEvents DataColumn5 As System.Data.DataColumn
    Friend WithEvents DataColumn6 As System.Data.DataColumn
    Friend WithEvents DataColumn8 As System.Data.DataColumn
    Friend WithEvents DataColumn9 As System.Data.DataColumn
    Friend WithEvents DataColumn12 As System.Data.DataColumn
    Friend WithEvents grFormulas As DevExpress.XtraGrid.GridControl
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents vvFormulas As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colRecipeID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colColorSerie As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colColorNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBaseName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOrderID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSaveDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DataColumn3 As System.Data.DataColumn
    Friend WithEvents colRowSelected As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents colColSeriID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cmdImport As System.Windows.Forms.Button
    Friend WithEvents prgCSV As DevExpress.XtraEditors.ProgressBarControl
End Class
