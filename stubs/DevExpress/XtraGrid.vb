' Stand-in for the DevExpress XtraGrid (GridControl, GridView, GridColumn, column summaries) and
' the grid's repository items: only the members the program calls, built on a Windows Forms
' DataGridView that shows the bound rows and a footer strip that shows the summaries.
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Linq
Imports System.Data
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Localization
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraGrid

    ''' <summary>
    ''' Shows the rows of DataSource / DataMember under the columns of its MainView. Row handles
    ''' are positions in the bound list (Rows), which follows the order the table shows.
    ''' </summary>
    Public Class GridControl
        Inherits UserControl
        Implements ISupportInitialize

        Public Const InvalidRowHandle As Integer = Integer.MinValue

        Public Event EditorKeyPress As KeyPressEventHandler

        Private _dataSource As Object
        Private _dataMember As String = ""
        Private _mainView As BaseView
        Private initializing As Boolean
        Private editor As Control

        Friend ReadOnly Table As New DataGridView
        Friend ReadOnly Rows As New BindingSource
        Private ReadOnly footer As New Panel

        Public ReadOnly Property ViewCollection As New List(Of BaseView)
        Public ReadOnly Property RepositoryItems As New List(Of RepositoryItem)
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel

        Public Sub New()
            Table.Dock = DockStyle.Fill
            Table.AutoGenerateColumns = False
            Table.AllowUserToAddRows = False
            Table.AllowUserToDeleteRows = False
            Table.AllowUserToResizeRows = False
            Table.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            Table.MultiSelect = False
            Table.BackgroundColor = SystemColors.Window
            Table.BorderStyle = BorderStyle.None
            Table.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
            Table.DataSource = Rows
            footer.Dock = DockStyle.Bottom
            footer.Visible = False
            footer.BackColor = SystemColors.Control
            Controls.Add(Table)
            Controls.Add(footer)
            BorderStyle = BorderStyle.FixedSingle
            AddHandler footer.Paint, AddressOf PaintFooter
            AddHandler Rows.ListChanged, Sub() footer.Invalidate()
            AddHandler Table.ColumnWidthChanged, Sub() footer.Invalidate()
            AddHandler Table.Scroll, Sub() footer.Invalidate()
            AddHandler Table.DoubleClick, Sub(s, e) OnDoubleClick(e)
            AddHandler Table.CellFormatting, AddressOf FormatCell
            AddHandler Table.CellClick, AddressOf CellClicked
            AddHandler Table.EditingControlShowing, AddressOf EditorShowing
            AddHandler Table.CurrentCellDirtyStateChanged, AddressOf CellDirty
            AddHandler Table.CellEndEdit, Sub() Rows.EndEdit()
            AddHandler Table.DataError, AddressOf WrongValue
        End Sub

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                Bind()
            End Set
        End Property

        Public Property DataMember As String
            Get
                Return _dataMember
            End Get
            Set(value As String)
                _dataMember = value
                Bind()
            End Set
        End Property

        Public Property MainView As BaseView
            Get
                Return _mainView
            End Get
            Set(value As BaseView)
                _mainView = value
                If value IsNot Nothing Then value.GridControl = Me
                Bind()
            End Set
        End Property

        Private ReadOnly Property View As GridView
            Get
                Return TryCast(_mainView, GridView)
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            initializing = False
            Bind()
        End Sub

        ''' <summary>Binds the list and makes the table's columns from the view's columns.</summary>
        Friend Sub Bind()
            If initializing OrElse Waiting(_dataSource) Then Exit Sub
            Dim ds As DataSet = TryCast(_dataSource, DataSet)
            If ds IsNot Nothing AndAlso ds.Tables.Contains(_dataMember) AndAlso Waiting(ds.Tables(_dataMember)) Then Exit Sub
            If Rows.DataSource IsNot _dataSource OrElse Rows.DataMember <> _dataMember Then
                Rows.DataSource = _dataSource
                Rows.DataMember = _dataMember
            End If
            Table.Columns.Clear()
            If View Is Nothing Then Exit Sub
            ' Shown columns first, in VisibleIndex order, then the hidden ones.
            Dim cols As List(Of GridColumn) = View.VisibleColumns
            cols.AddRange(View.Columns.Where(Function(c) Not c.Visible))
            For Each col As GridColumn In cols
                Dim cell As DataGridViewColumn
                If TypeOf col.ColumnEdit Is RepositoryItemCheckEdit Then
                    cell = New DataGridViewCheckBoxColumn
                Else
                    cell = New DataGridViewTextBoxColumn
                End If
                cell.DataPropertyName = col.FieldName
                cell.Name = col.Name
                cell.Tag = col
                col.Cell = cell
                Table.Columns.Add(cell)
            Next
            ShowLayout()
        End Sub

        ''' <summary>True while o (a DataSet or DataTable) is in its designer init; binds when that ends.</summary>
        Private Function Waiting(o As Object) As Boolean
            Dim init As ISupportInitializeNotification = TryCast(o, ISupportInitializeNotification)
            If init Is Nothing OrElse init.IsInitialized Then Return False
            RemoveHandler init.Initialized, AddressOf DataReady
            AddHandler init.Initialized, AddressOf DataReady
            Return True
        End Function

        Private Sub DataReady(sender As Object, e As EventArgs)
            RemoveHandler DirectCast(sender, ISupportInitializeNotification).Initialized, AddressOf DataReady
            Bind()
        End Sub

        ''' <summary>Applies the view's and columns' current settings to the table.</summary>
        Friend Sub ShowLayout()
            If initializing OrElse View Is Nothing Then Exit Sub
            Dim v As GridView = View
            Table.RowHeadersVisible = v.OptionsView.ShowIndicator
            footer.Visible = v.OptionsView.ShowFooter
            footer.Height = Font.Height + 8
            For Each col As GridColumn In v.Columns
                If col.Cell Is Nothing OrElse col.Cell.DataGridView IsNot Table Then Continue For
                col.Cell.HeaderText = col.GetCaption()
                ' The columns share the grid's width in proportion to their widths.
                ' A FixedWidth column keeps its width.
                If col.OptionsColumn.FixedWidth Then
                    col.Cell.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                    col.Cell.Width = Math.Max(col.DesignWidth, 5)
                Else
                    col.Cell.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                    col.Cell.FillWeight = Math.Max(col.DesignWidth, 5)
                End If
                col.Cell.Visible = col.Visible
                col.Cell.ReadOnly = Not v.OptionsBehavior.Editable OrElse v.OptionsBehavior.ReadOnly OrElse
                    col.OptionsColumn.ReadOnly OrElse Not col.OptionsColumn.AllowEdit
                If col.DisplayFormat.FormatType = FormatType.Numeric Then
                    col.Cell.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                End If
                If col.AppearanceCell.Options.UseTextOptions Then col.Cell.DefaultCellStyle.Alignment = Align(col.AppearanceCell.TextOptions.HAlignment)
                If col.AppearanceHeader.Options.UseTextOptions Then col.Cell.HeaderCell.Style.Alignment = Align(col.AppearanceHeader.TextOptions.HAlignment)
                If col.AppearanceCell.Options.UseFont Then col.Cell.DefaultCellStyle.Font = col.AppearanceCell.Font
                If col.AppearanceHeader.Options.UseFont Then col.Cell.HeaderCell.Style.Font = col.AppearanceHeader.Font
            Next
            footer.Invalidate()
            Table.Invalidate()
        End Sub

        Private Shared Function Align(h As HorzAlignment) As DataGridViewContentAlignment
            Select Case h
                Case HorzAlignment.Center
                    Return DataGridViewContentAlignment.MiddleCenter
                Case HorzAlignment.Far
                    Return DataGridViewContentAlignment.MiddleRight
                Case Else
                    Return DataGridViewContentAlignment.MiddleLeft
            End Select
        End Function

        ' The column's DisplayFormat; an open editor shows the plain value instead.
        Private Sub FormatCell(sender As Object, e As DataGridViewCellFormattingEventArgs)
            Dim col As GridColumn = TryCast(Table.Columns(e.ColumnIndex).Tag, GridColumn)
            If col Is Nothing OrElse TypeOf col.ColumnEdit Is RepositoryItemCheckEdit Then Exit Sub
            e.Value = col.FormatValue(e.Value)
            e.FormattingApplied = True
        End Sub

        ' An editable cell opens its editor on the first click, as the grid does.
        Private Sub CellClicked(sender As Object, e As DataGridViewCellEventArgs)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 OrElse TypeOf Table.CurrentCell Is DataGridViewCheckBoxCell Then Exit Sub
            If Not Table.CurrentCell.ReadOnly AndAlso Not Table.IsCurrentCellInEditMode Then Table.BeginEdit(True)
        End Sub

        Private Sub EditorShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs)
            Dim value As Object = Table.CurrentCell.Value
            e.Control.Text = If(value Is Nothing OrElse IsDBNull(value), "", value.ToString)
            If TypeOf e.Control Is TextBox Then DirectCast(e.Control, TextBox).SelectAll()
            If e.Control IsNot editor Then
                If editor IsNot Nothing Then RemoveHandler editor.KeyPress, AddressOf EditorKey
                editor = e.Control
                AddHandler editor.KeyPress, AddressOf EditorKey
            End If
        End Sub

        ''' <summary>
        ''' Raises EditorKeyPress for a key typed into the cell editor. A KeyChar that the handler
        ''' changes is typed instead of the key; ChrW(0) types nothing.
        ''' </summary>
        Private Sub EditorKey(sender As Object, e As KeyPressEventArgs)
            Dim typed As Char = e.KeyChar
            RaiseEvent EditorKeyPress(Me, e)
            If e.Handled OrElse e.KeyChar = typed Then Exit Sub
            e.Handled = True
            If e.KeyChar <> ChrW(0) AndAlso TypeOf sender Is TextBox Then DirectCast(sender, TextBox).SelectedText = e.KeyChar
        End Sub

        ' A ticked check box goes to the row at once.
        Private Sub CellDirty(sender As Object, e As EventArgs)
            If Table.IsCurrentCellDirty AndAlso TypeOf Table.CurrentCell Is DataGridViewCheckBoxCell Then
                Table.CommitEdit(DataGridViewDataErrorContexts.Commit)
                Rows.EndEdit()
            End If
        End Sub

        ' A value the column cannot take: the user corrects it or drops the edit.
        Private Sub WrongValue(sender As Object, e As DataGridViewDataErrorEventArgs)
            e.ThrowException = False
            If (e.Context And (DataGridViewDataErrorContexts.Parsing Or DataGridViewDataErrorContexts.Commit)) = 0 Then Exit Sub
            Dim msg As String = e.Exception.Message & vbCrLf & GridLocalizer.Active.GetLocalizedString(GridStringId.ColumnViewExceptionMessage)
            If MessageBox.Show(msg, GridLocalizer.Active.GetLocalizedString(GridStringId.WindowErrorCaption), MessageBoxButtons.YesNo, MessageBoxIcon.Error) = DialogResult.No Then
                Table.CancelEdit()
            Else
                e.Cancel = True
            End If
        End Sub

        ' Each visible column's first summary, under the column.
        Private Sub PaintFooter(sender As Object, e As PaintEventArgs)
            If View Is Nothing Then Exit Sub
            For Each col As GridColumn In View.VisibleColumns
                If col.SummaryItem Is Nothing Then Continue For
                Dim r As Rectangle = Table.GetColumnDisplayRectangle(col.Cell.Index, False)
                If r.Width = 0 Then Continue For
                r = New Rectangle(r.X + 2, 2, r.Width - 4, footer.Height - 4)
                ControlPaint.DrawBorder3D(e.Graphics, r, Border3DStyle.SunkenOuter)
                Dim flags As TextFormatFlags = TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis Or TextFormatFlags.Right
                TextRenderer.DrawText(e.Graphics, col.SummaryText, Table.Font, r, ForeColor, flags)
            Next
        End Sub

    End Class

    ''' <summary>A summary of a column's rows (Count or Sum) shown in the footer.</summary>
    Public Class GridSummaryItem
        Public Property SummaryType As SummaryItemType = SummaryItemType.None
        Public Property FieldName As String = ""
        Public Property DisplayFormat As String = ""
    End Class

    Public Class GridColumnSummaryItem
        Inherits GridSummaryItem

        Public Sub New()
        End Sub

        Public Sub New(summaryType As SummaryItemType)
            Me.SummaryType = summaryType
        End Sub

        Public Sub New(summaryType As SummaryItemType, fieldName As String, displayFormat As String)
            Me.SummaryType = summaryType
            Me.FieldName = fieldName
            Me.DisplayFormat = displayFormat
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Base

    ''' <summary>A view of a GridControl's rows.</summary>
    Public Class BaseView
        Inherits Component
        Implements ISupportInitialize

        Private _grid As GridControl

        Public Property Name As String = ""

        Public Property GridControl As GridControl
            Get
                Return _grid
            End Get
            Set(value As GridControl)
                _grid = value
                If value IsNot Nothing AndAlso value.MainView Is Nothing Then value.MainView = Me
            End Set
        End Property

        ''' <summary>
        ''' BeginInit and EndInit are empty in this stub, unlike DevExpress, where a view holds back
        ''' its layout updates until EndInit.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Grid

    ''' <summary>Rows in a table under GridColumns. Row handles are positions in the shown order.</summary>
    Public Class GridView
        Inherits BaseView

        Public ReadOnly Property Columns As New GridColumnCollection(Me)
        Public ReadOnly Property OptionsView As New GridOptionsView(Me)
        Public ReadOnly Property OptionsBehavior As New GridOptionsBehavior(Me)
        Public ReadOnly Property OptionsMenu As New GridOptionsMenu
        Public ReadOnly Property OptionsPrint As New GridOptionsPrint
        Public ReadOnly Property OptionsSelection As New GridOptionsSelection
        Public ReadOnly Property Appearance As New GridViewAppearances
        Public ReadOnly Property AppearancePrint As New GridViewAppearances

        Friend Sub Changed()
            If GridControl IsNot Nothing AndAlso GridControl.MainView Is Me Then GridControl.ShowLayout()
        End Sub

        ''' <summary>The shown columns in VisibleIndex order.</summary>
        Public ReadOnly Property VisibleColumns As List(Of GridColumn)
            Get
                Dim list As New List(Of GridColumn)
                For Each col As GridColumn In Columns
                    If col.Visible Then list.Add(col)
                Next
                Return list.OrderBy(Function(c) c.VisibleIndex).ToList()
            End Get
        End Property

        Public ReadOnly Property RowCount As Integer
            Get
                If GridControl Is Nothing Then Return 0
                Return GridControl.Rows.Count
            End Get
        End Property

        ''' <summary>The focused row, or a negative handle when there is none.</summary>
        Public Property FocusedRowHandle As Integer
            Get
                If RowCount = 0 Then Return DevExpress.XtraGrid.GridControl.InvalidRowHandle
                Return GridControl.Rows.Position
            End Get
            Set(value As Integer)
                If value >= 0 AndAlso value < RowCount Then GridControl.Rows.Position = value
            End Set
        End Property

        Public ReadOnly Property FocusedColumn As GridColumn
            Get
                If GridControl Is Nothing OrElse GridControl.Table.CurrentCell Is Nothing Then Return Nothing
                Return TryCast(GridControl.Table.CurrentCell.OwningColumn.Tag, GridColumn)
            End Get
        End Property

        Public ReadOnly Property IsEditing As Boolean
            Get
                Return GridControl IsNot Nothing AndAlso GridControl.Table.IsCurrentCellInEditMode
            End Get
        End Property

        ''' <summary>The text in the open cell editor.</summary>
        Public ReadOnly Property EditingValue As Object
            Get
                If Not IsEditing Then Return Nothing
                Return GridControl.Table.EditingControl.Text
            End Get
        End Property

        Public Function GetRowCellValue(rowHandle As Integer, fieldName As String) As Object
            If rowHandle < 0 OrElse rowHandle >= RowCount Then Return Nothing
            ' This stub reads only rows that are DataRowView items, so a list of other objects
            ' throws InvalidCastException here, whereas DevExpress reads the field from any bound
            ' list item.
            Return DirectCast(GridControl.Rows(rowHandle), DataRowView)(fieldName)
        End Function

        Public Function GetRowCellValue(rowHandle As Integer, column As GridColumn) As Object
            Return GetRowCellValue(rowHandle, column.FieldName)
        End Function

        ''' <summary>The cell's value as the column's DisplayFormat shows it.</summary>
        Public Function GetRowCellDisplayText(rowHandle As Integer, column As GridColumn) As String
            Return column.FormatValue(GetRowCellValue(rowHandle, column.FieldName))
        End Function

        ''' <summary>The first row from startRowHandle on whose cell in column equals value.</summary>
        Public Function LocateByValue(startRowHandle As Integer, column As GridColumn, value As Object) As Integer
            For i As Integer = Math.Max(startRowHandle, 0) To RowCount - 1
                Dim v As Object = GetRowCellValue(i, column.FieldName)
                If Not IsDBNull(v) AndAlso v IsNot Nothing AndAlso v = value Then Return i
            Next
            Return DevExpress.XtraGrid.GridControl.InvalidRowHandle
        End Function

    End Class

    Public Class GridColumnCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridColumn)

        Private ReadOnly view As GridView

        Friend Sub New(view As GridView)
            Me.view = view
        End Sub

        ''' <summary>The column bound to fieldName.</summary>
        Default Public Overloads ReadOnly Property Item(fieldName As String) As GridColumn
            Get
                For Each col As GridColumn In Me
                    If String.Equals(col.FieldName, fieldName, StringComparison.OrdinalIgnoreCase) Then Return col
                Next
                Return Nothing
            End Get
        End Property

        Public Sub AddRange(columns As GridColumn())
            For Each col As GridColumn In columns
                Add(col)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As GridColumn)
            item.View = view
            MyBase.InsertItem(index, item)
            If view.GridControl IsNot Nothing Then view.GridControl.Bind()
        End Sub
    End Class

    Public Class GridOptionsView
        Private ReadOnly view As GridView
        Private _showFooter As Boolean
        Private _showIndicator As Boolean = True

        Friend Sub New(view As GridView)
            Me.view = view
        End Sub

        Public Property ShowFooter As Boolean
            Get
                Return _showFooter
            End Get
            Set(value As Boolean)
                _showFooter = value
                view.Changed()
            End Set
        End Property

        Public Property ShowIndicator As Boolean
            Get
                Return _showIndicator
            End Get
            Set(value As Boolean)
                _showIndicator = value
                view.Changed()
            End Set
        End Property

        ''' <summary>
        ''' ShowGroupPanel, RowAutoHeight and the even and odd row flags are only stored in this
        ''' stub, which draws no group panel, auto row heights or alternating row appearances,
        ''' unlike DevExpress.
        ''' </summary>
        Public Property ShowGroupPanel As Boolean = True
        Public Property RowAutoHeight As Boolean
        Public Property EnableAppearanceEvenRow As Boolean
        Public Property EnableAppearanceOddRow As Boolean
    End Class

    Public Class GridOptionsBehavior
        Private ReadOnly view As GridView
        Private _editable As Boolean = True
        Private _readOnly As Boolean

        Friend Sub New(view As GridView)
            Me.view = view
        End Sub

        Public Property Editable As Boolean
            Get
                Return _editable
            End Get
            Set(value As Boolean)
                _editable = value
                view.Changed()
            End Set
        End Property

        Public Property [ReadOnly] As Boolean
            Get
                Return _readOnly
            End Get
            Set(value As Boolean)
                _readOnly = value
                view.Changed()
            End Set
        End Property

        Public Property AllowAddRows As DefaultBoolean = DefaultBoolean.Default
        Public Property AllowDeleteRows As DefaultBoolean = DefaultBoolean.Default
    End Class

    Public Class GridOptionsMenu
        Public Property EnableColumnMenu As Boolean = True
        Public Property EnableFooterMenu As Boolean = True
        Public Property EnableGroupPanelMenu As Boolean = True
    End Class

    Public Class GridOptionsPrint
        Public Property PrintFooter As Boolean = True
        Public Property UsePrintStyles As Boolean
        Public Property EnableAppearanceEvenRow As Boolean
        Public Property EnableAppearanceOddRow As Boolean
    End Class

    Public Class GridOptionsSelection
        Public Property InvertSelection As Boolean
    End Class

    ''' <summary>The view's appearances; kept as the designers set them.</summary>
    Public Class GridViewAppearances
        ''' <summary>
        ''' None of these appearances is applied to the table here, whereas DevExpress paints rows,
        ''' headers, lines and panels with them.
        ''' </summary>
        Public ReadOnly Property Row As New AppearanceObject
        Public ReadOnly Property OddRow As New AppearanceObject
        Public ReadOnly Property EvenRow As New AppearanceObject
        Public ReadOnly Property FilterPanel As New AppearanceObject
        Public ReadOnly Property FooterPanel As New AppearanceObject
        Public ReadOnly Property GroupFooter As New AppearanceObject
        Public ReadOnly Property GroupRow As New AppearanceObject
        Public ReadOnly Property HeaderPanel As New AppearanceObject
        Public ReadOnly Property Lines As New AppearanceObject
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Columns

    ''' <summary>A column of a GridView: the field it shows, its caption, place, width and format.</summary>
    Public Class GridColumn
        Inherits Component

        Private _caption As String = ""
        Private _visible As Boolean
        Private _visibleIndex As Integer = -1
        Private _width As Integer = 75

        Friend View As GridView
        Friend Cell As DataGridViewColumn

        Public Property Name As String = ""
        Public Property FieldName As String = ""
        Public Property ColumnEdit As RepositoryItem
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property OptionsColumn As New OptionsColumn
        Public ReadOnly Property AppearanceCell As New AppearanceObject
        Public ReadOnly Property AppearanceHeader As New AppearanceObject
        Public ReadOnly Property Summary As New List(Of GridSummaryItem)

        Friend ReadOnly Property DesignWidth As Integer
            Get
                Return _width
            End Get
        End Property

        Private Sub Changed()
            If View IsNot Nothing Then View.Changed()
        End Sub

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = value
                Changed()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                ' Showing a column here leaves VisibleIndex as it is, so a column still at -1
                ' sorts ahead of the others in VisibleColumns; DevExpress gives a newly shown
                ' column a place after the shown ones.
                _visible = value
                Changed()
            End Set
        End Property

        Public Property VisibleIndex As Integer
            Get
                Return _visibleIndex
            End Get
            Set(value As Integer)
                ' Here VisibleIndex never changes Visible, while in DevExpress a non-negative
                ' VisibleIndex also shows the column and -1 hides it.
                _visibleIndex = value
                Changed()
            End Set
        End Property

        Public Property Width As Integer
            Get
                If Cell IsNot Nothing Then Return Cell.Width
                Return _width
            End Get
            Set(value As Integer)
                _width = value
                Changed()
            End Set
        End Property

        ''' <summary>The header text: the Caption, or the FieldName split into words.</summary>
        Public Function GetCaption() As String
            If _caption <> "" Then Return _caption
            Return System.Text.RegularExpressions.Regex.Replace(FieldName, "(?<=[a-z])(?=[A-Z])", " ")
        End Function

        ''' <summary>A value as DisplayFormat shows it ("" for no value).</summary>
        Public Function FormatValue(value As Object) As String
            Return DisplayFormat.GetDisplayText(value)
        End Function

        ''' <summary>The first summary of the column, or Nothing.</summary>
        Public ReadOnly Property SummaryItem As GridColumnSummaryItem
            Get
                If Summary.Count = 0 Then Return Nothing
                Return TryCast(Summary(0), GridColumnSummaryItem)
            End Get
        End Property

        ''' <summary>The footer text of SummaryItem over the view's rows ("" without one).</summary>
        Public ReadOnly Property SummaryText As String
            Get
                Dim item As GridColumnSummaryItem = SummaryItem
                If item Is Nothing OrElse View Is Nothing Then Return ""
                Dim fmt As String = item.DisplayFormat
                Select Case item.SummaryType
                    Case SummaryItemType.Count
                        If fmt = "" Then fmt = GridLocalizer.Active.GetLocalizedString(GridStringId.MenuFooterCountFormat)
                        Return String.Format(fmt, View.RowCount)
                    Case SummaryItemType.Sum
                        If fmt = "" Then fmt = GridLocalizer.Active.GetLocalizedString(GridStringId.MenuFooterSumFormat)
                        Dim field As String = If(item.FieldName = "", FieldName, item.FieldName)
                        Dim total As Double = 0
                        For i As Integer = 0 To View.RowCount - 1
                            Dim v As Object = View.GetRowCellValue(i, field)
                            If Not IsDBNull(v) AndAlso IsNumeric(v) Then total += CDbl(v)
                        Next
                        Return String.Format(fmt, total)
                    ' In this stub, Min, Max, Average and Custom summaries give an empty footer,
                    ' while DevExpress computes the first three and gets Custom values from its
                    ' CustomSummaryCalculate event.
                    Case Else
                        Return ""
                End Select
            End Get
        End Property

    End Class

    ''' <summary>What the user may do with a column; AllowEdit and ReadOnly are respected.</summary>
    Public Class OptionsColumn
        Public Property AllowEdit As Boolean = True
        Public Property [ReadOnly] As Boolean
        Public Property AllowGroup As DefaultBoolean = DefaultBoolean.Default
        Public Property AllowMove As Boolean = True
        Public Property AllowShowHide As Boolean = True
        Public Property FixedWidth As Boolean
        Public Property ShowInCustomizationForm As Boolean = True
        Public Property ShowInExpressionEditor As Boolean = True
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Repository

    ''' <summary>Shows a column's Boolean values as check boxes that the user ticks.</summary>
    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem
    End Class

End Namespace
