<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBases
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
        Me.dsBases = New System.Data.DataTable
        Me.DataColumn1 = New System.Data.DataColumn
        Me.DataColumn2 = New System.Data.DataColumn
        Me.DataColumn3 = New System.Data.DataColumn
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.cmdSave = New System.Windows.Forms.Button
        Me.cmdClose = New System.Windows.Forms.Button
        Me.cmdNew = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.grBases = New DevExpress.XtraGrid.GridControl
        Me.vvBases = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colRecID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colBaseID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colBaseName = New DevExpress.XtraGrid.Columns.GridColumn
        Me.txtBaseName = New System.Windows.Forms.TextBox
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmdEdit = New System.Windows.Forms.Button
        Me.lblCurID = New System.Windows.Forms.Label
        Me.lblOldName = New System.Windows.Forms.Label
        Me.cmdDelete = New System.Windows.Forms.Button
        CType(Me.DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsBases, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.grBases, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vvBases, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataSet
        '
        Me.DataSet.DataSetName = "NewDataSet"
        Me.DataSet.Tables.AddRange(New System.Data.DataTable() {Me.dsBases})
        '
        'dsBases
        '
        Me.dsBases.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn3})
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
        Me.DataColumn3.Caption = "Base Name"
        Me.DataColumn3.ColumnName = "BaseName"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TableLayoutPanel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.TableLayoutPanel1.ColumnCount = 12
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.cmdSave, 7, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.cmdClose, 10, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.cmdNew, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 4, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.grBases, 4, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.txtBaseName, 5, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.cmdPrint, 9, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.cmdEdit, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblCurID, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblOldName, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.cmdDelete, 8, 3)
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
        Me.TableLayoutPanel1.TabIndex = 2
        '
        'cmdSave
        '
        Me.cmdSave.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSave.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmdSave.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.cmdSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSave.Location = New System.Drawing.Point(500, 31)
        Me.cmdSave.Margin = New System.Windows.Forms.Padding(1, 1, 3, 1)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(106, 23)
        Me.cmdSave.TabIndex = 1
        Me.cmdSave.Tag = "1004"
        Me.cmdSave.Text = "Sav&e"
        Me.cmdSave.UseVisualStyleBackColor = False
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
        Me.cmdClose.TabIndex = 2
        Me.cmdClose.Tag = "1006"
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
        Me.cmdNew.TabIndex = 3
        Me.cmdNew.Tag = "1001"
        Me.cmdNew.Text = "Ne&w Base"
        Me.cmdNew.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.Location = New System.Drawing.Point(328, 33)
        Me.Label1.Margin = New System.Windows.Forms.Padding(3, 0, 0, 2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 20)
        Me.Label1.TabIndex = 7
        Me.Label1.Tag = "1003"
        Me.Label1.Text = "Base Name :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'grBases
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.grBases, 4)
        Me.grBases.DataMember = "dsBases"
        Me.grBases.DataSource = Me.DataSet
        Me.grBases.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grBases.Location = New System.Drawing.Point(328, 58)
        Me.grBases.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grBases.MainView = Me.vvBases
        Me.grBases.Name = "grBases"
        Me.grBases.Size = New System.Drawing.Size(278, 360)
        Me.grBases.TabIndex = 5
        Me.grBases.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.vvBases})
        '
        'vvBases
        '
        Me.vvBases.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.vvBases.Appearance.OddRow.Options.UseBackColor = True
        Me.vvBases.AppearancePrint.EvenRow.BackColor = System.Drawing.Color.White
        Me.vvBases.AppearancePrint.EvenRow.BorderColor = System.Drawing.Color.Black
        Me.vvBases.AppearancePrint.EvenRow.Options.UseBackColor = True
        Me.vvBases.AppearancePrint.EvenRow.Options.UseBorderColor = True
        Me.vvBases.AppearancePrint.FilterPanel.BackColor = System.Drawing.Color.Gainsboro
        Me.vvBases.AppearancePrint.FilterPanel.Options.UseBackColor = True
        Me.vvBases.AppearancePrint.FooterPanel.BackColor = System.Drawing.Color.Gainsboro
        Me.vvBases.AppearancePrint.FooterPanel.Options.UseBackColor = True
        Me.vvBases.AppearancePrint.GroupFooter.BackColor = System.Drawing.Color.WhiteSmoke
        Me.vvBases.AppearancePrint.GroupFooter.Options.UseBackColor = True
        Me.vvBases.AppearancePrint.GroupRow.BackColor = System.Drawing.Color.WhiteSmoke
        Me.vvBases.AppearancePrint.GroupRow.Options.UseBackColor = True
        Me.vvBases.AppearancePrint.HeaderPanel.BackColor = System.Drawing.Color.Gainsboro
        Me.vvBases.AppearancePrint.HeaderPanel.Options.UseBackColor = True
        Me.vvBases.AppearancePrint.Lines.BackColor = System.Drawing.Color.Black
        Me.vvBases.AppearancePrint.Lines.BorderColor = System.Drawing.Color.Black
        Me.vvBases.AppearancePrint.Lines.Options.UseBackColor = True
        Me.vvBases.AppearancePrint.Lines.Options.UseBorderColor = True
        Me.vvBases.AppearancePrint.OddRow.BackColor = System.Drawing.Color.WhiteSmoke
        Me.vvBases.AppearancePrint.OddRow.BorderColor = System.Drawing.Color.Black
        Me.vvBases.AppearancePrint.OddRow.Options.UseBackColor = True
        Me.vvBases.AppearancePrint.OddRow.Options.UseBorderColor = True
        Me.vvBases.AppearancePrint.Row.BorderColor = System.Drawing.Color.Black
        Me.vvBases.AppearancePrint.Row.Options.UseBorderColor = True
        Me.vvBases.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colRecID, Me.colBaseID, Me.colBaseName})
        Me.vvBases.GridControl = Me.grBases
        Me.vvBases.Name = "vvBases"
        Me.vvBases.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.vvBases.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.vvBases.OptionsBehavior.Editable = False
        Me.vvBases.OptionsBehavior.ReadOnly = True
        Me.vvBases.OptionsMenu.EnableColumnMenu = False
        Me.vvBases.OptionsMenu.EnableFooterMenu = False
        Me.vvBases.OptionsMenu.EnableGroupPanelMenu = False
        Me.vvBases.OptionsPrint.EnableAppearanceEvenRow = True
        Me.vvBases.OptionsPrint.EnableAppearanceOddRow = True
        Me.vvBases.OptionsPrint.PrintFooter = False
        Me.vvBases.OptionsPrint.UsePrintStyles = True
        Me.vvBases.OptionsSelection.InvertSelection = True
        Me.vvBases.OptionsView.EnableAppearanceEvenRow = True
        Me.vvBases.OptionsView.EnableAppearanceOddRow = True
        Me.vvBases.OptionsView.RowAutoHeight = True
        Me.vvBases.OptionsView.ShowFooter = True
        Me.vvBases.OptionsView.ShowGroupPanel = False
        Me.vvBases.OptionsView.ShowIndicator = False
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
        'colBaseName
        '
        Me.colBaseName.FieldName = "BaseName"
        Me.colBaseName.Name = "colBaseName"
        Me.colBaseName.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count)})
        Me.colBaseName.Visible = True
        Me.colBaseName.VisibleIndex = 0
        Me.colBaseName.Width = 324
        '
        'txtBaseName
        '
        Me.txtBaseName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBaseName.Location = New System.Drawing.Point(408, 33)
        Me.txtBaseName.Margin = New System.Windows.Forms.Padding(3, 1, 1, 2)
        Me.txtBaseName.MaxLength = 50
        Me.txtBaseName.Name = "txtBaseName"
        Me.txtBaseName.Size = New System.Drawing.Size(71, 20)
        Me.txtBaseName.TabIndex = 0
        '
        'cmdPrint
        '
        Me.cmdPrint.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPrint.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmdPrint.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.cmdPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPrint.Location = New System.Drawing.Point(710, 31)
        Me.cmdPrint.Margin = New System.Windows.Forms.Padding(1)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(108, 23)
        Me.cmdPrint.TabIndex = 4
        Me.cmdPrint.Tag = "1005"
        Me.cmdPrint.Text = "&Print List"
        Me.cmdPrint.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label2, 12)
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Margin = New System.Windows.Forms.Padding(0, 0, 0, 6)
        Me.Label2.Name = "Label2"
        Me.TableLayoutPanel1.SetRowSpan(Me.Label2, 2)
        Me.Label2.Size = New System.Drawing.Size(934, 24)
        Me.Label2.TabIndex = 8
        Me.Label2.Tag = "1009"
        Me.Label2.Text = "Bases"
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
        Me.cmdEdit.TabIndex = 6
        Me.cmdEdit.Tag = "1002"
        Me.cmdEdit.Text = "Edi&t Base"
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
        Me.lblCurID.TabIndex = 7
        Me.lblCurID.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblCurID.Visible = False
        '
        'lblOldName
        '
        Me.lblOldName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblOldName.Location = New System.Drawing.Point(118, 399)
        Me.lblOldName.Margin = New System.Windows.Forms.Padding(3, 0, 0, 2)
        Me.lblOldName.Name = "lblOldName"
        Me.lblOldName.Size = New System.Drawing.Size(107, 20)
        Me.lblOldName.TabIndex = 7
        Me.lblOldName.Text = "0"
        Me.lblOldName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblOldName.Visible = False
        '
        'cmdDelete
        '
        Me.cmdDelete.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDelete.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDelete.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.cmdDelete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdDelete.Location = New System.Drawing.Point(610, 397)
        Me.cmdDelete.Margin = New System.Windows.Forms.Padding(1)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(98, 23)
        Me.cmdDelete.TabIndex = 4
        Me.cmdDelete.Tag = "1008"
        Me.cmdDelete.Text = "Delete Base"
        Me.cmdDelete.UseVisualStyleBackColor = False
        '
        'frmBases
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(934, 426)
        Me.ControlBox = False
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBases"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Tag = "100"
        CType(Me.DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsBases, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.grBases, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vvBases, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents grBases As DevExpress.XtraGrid.GridControl
    Friend WithEvents vvBases As DevExpress.XtraGrid.Views.Grid.GridView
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
End Class
