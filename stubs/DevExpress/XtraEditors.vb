' Stand-in for DevExpress XtraEditors: the form, label, text, image combo, hyperlink and progress
' editors the screens use, built on the Windows Forms controls, with their Properties objects.

Imports DevExpress.Utils
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors

    Public Class XtraForm
        Inherits Form
    End Class

    Public Enum LabelAutoSizeMode
        [Default]
        None
        Horizontal
        Vertical
    End Enum

    ''' <summary>A label with an Appearance (back colour, font and alignment are applied).</summary>
    Public Class LabelControl
        Inherits Label

        Public ReadOnly Property Appearance As New AppearanceObject
        ''' <summary>
        ''' Only stored in this stub, so the label keeps its own sizing; in DevExpress this setting
        ''' makes the label resize itself to fit its text.
        ''' </summary>
        Public Property AutoSizeMode As LabelAutoSizeMode
        ' Kept only; the Label's own border stays off
        Public Shadows Property BorderStyle As BorderStyles

        ''' <summary>
        ''' The appearance is copied onto the label only once, when the control is created, so later
        ''' changes to Appearance do not show in this stub; DevExpress labels repaint when their
        ''' appearance changes.
        ''' </summary>
        Protected Overrides Sub OnCreateControl()
            ApplyAppearance(Me, Appearance)
            MyBase.OnCreateControl()
        End Sub

        ''' <summary>Copies the colours, font and alignment an appearance sets onto a label.</summary>
        Friend Shared Sub ApplyAppearance(ByVal lbl As Label, ByVal app As AppearanceObject)
            If Not app.BackColor.IsEmpty Then lbl.BackColor = app.BackColor
            If Not app.ForeColor.IsEmpty Then lbl.ForeColor = app.ForeColor
            If app.Font IsNot Nothing Then lbl.Font = app.Font
            Dim row As Integer = 0, col As Integer = 0
            Select Case app.TextOptions.VAlignment
                Case VertAlignment.Center : row = 1
                Case VertAlignment.Bottom : row = 2
            End Select
            Select Case app.TextOptions.HAlignment
                Case HorzAlignment.Center : col = 1
                Case HorzAlignment.Far : col = 2
            End Select
            ' ContentAlignment runs Top/Middle/Bottom in steps of 16, Left/Center/Right in steps of 2
            lbl.TextAlign = CType(CInt(2 ^ (row * 4 + col)), ContentAlignment)
        End Sub
    End Class

    ''' <summary>
    ''' A text box. EditValue is its text; a KeyChar changed by a KeyPress handler is typed
    ''' instead of the key (Chr(0) drops it); Enter moves on when EnterMoveNextControl is set.
    ''' </summary>
    Public Class TextEdit
        Inherits TextBox

        Public ReadOnly Property Properties As New RepositoryItemTextEdit
        Public Property EnterMoveNextControl As Boolean
        Public Event EditValueChanged As EventHandler

        Public Sub New()
            AddHandler Properties.PropertiesChanged, AddressOf ApplyProperties
        End Sub

        Public Property EditValue As Object
            Get
                ' This stub always returns the text as a string; a DevExpress TextEdit returns the
                ' object that was last assigned, such as a number, rather than its text.
                Return Text
            End Get
            Set(ByVal value As Object)
                Text = If(value Is Nothing OrElse IsDBNull(value), "", value.ToString)
            End Set
        End Property

        Private Sub ApplyProperties(ByVal sender As Object, ByVal e As EventArgs)
            MaxLength = If(Properties.MaxLength > 0, Properties.MaxLength, 32767)
            Select Case Properties.Appearance.TextOptions.HAlignment
                Case HorzAlignment.Center : TextAlign = HorizontalAlignment.Center
                Case HorzAlignment.Far : TextAlign = HorizontalAlignment.Right
                Case Else : TextAlign = HorizontalAlignment.Left
            End Select
        End Sub

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            RaiseEvent EditValueChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            Dim typed As Char = e.KeyChar
            MyBase.OnKeyPress(e)
            If e.Handled OrElse e.KeyChar = typed Then Return
            e.Handled = True
            If e.KeyChar <> Chr(0) Then SelectedText = e.KeyChar
        End Sub

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If EnterMoveNextControl AndAlso e.KeyCode = Keys.Enter AndAlso Not e.Handled Then
                e.Handled = True
                e.SuppressKeyPress = True
                Parent.SelectNextControl(Me, True, True, True, True)
            End If
        End Sub
    End Class

    ''' <summary>
    ''' A drop-down list of Properties.Items, shown by their descriptions. SelectedIndexChanged
    ''' is raised when the chosen item changes by the user or by SelectedIndex; filling or
    ''' clearing the items raises nothing.
    ''' </summary>
    Public Class ImageComboBoxEdit
        Inherits ComboBox

        Public ReadOnly Property Properties As New RepositoryItemImageComboBox
        Public Property EnterMoveNextControl As Boolean
        Private filling As Boolean

        Public Sub New()
            DropDownStyle = ComboBoxStyle.DropDownList
            Properties.Items.Owner = Me
        End Sub

        ''' <summary>Mirrors a change of Properties.Items in the list, quietly.</summary>
        Friend Sub ItemsChanged(ByVal index As Integer, ByVal item As ImageComboBoxItem, ByVal change As Char)
            filling = True
            Try
                Select Case change
                    Case "I"c : MyBase.Items.Insert(index, item)
                    Case "S"c : MyBase.Items(index) = item
                    Case "R"c : MyBase.Items.RemoveAt(index)
                    Case Else : MyBase.Items.Clear()
                End Select
            Finally
                filling = False
            End Try
        End Sub

        Public Overrides Property Text As String
            Get
                If SelectedIndex < 0 Then Return ""
                Return Properties.Items(SelectedIndex).Description
            End Get
            Set(ByVal value As String)
                For i As Integer = 0 To Properties.Items.Count - 1
                    If Properties.Items(i).Description = value Then SelectedIndex = i : Return
                Next
            End Set
        End Property

        Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
            If Not filling Then MyBase.OnSelectedIndexChanged(e)
        End Sub

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If EnterMoveNextControl AndAlso e.KeyCode = Keys.Enter AndAlso Not e.Handled Then
                e.Handled = True
                Parent.SelectNextControl(Me, True, True, True, True)
            End If
        End Sub
    End Class

    ''' <summary>A link showing Properties.Caption; a click hands EditValue to the system.</summary>
    Public Class HyperLinkEdit
        Inherits Label

        Public ReadOnly Property Properties As New RepositoryItemHyperLinkEdit
        Public Property EditValue As Object

        Public Sub New()
            ForeColor = Color.Blue
            Cursor = Cursors.Hand
            AddHandler Properties.PropertiesChanged, AddressOf ApplyProperties
        End Sub

        Private Sub ApplyProperties(ByVal sender As Object, ByVal e As EventArgs)
            ' This stub shows only Caption, so an empty Caption leaves the link blank; a
            ' DevExpress HyperLinkEdit shows its EditValue as text when Caption is empty.
            Text = Properties.Caption
            LabelControl.ApplyAppearance(Me, Properties.Appearance)
        End Sub

        Protected Overrides Sub OnCreateControl()
            Font = New Font(Font, FontStyle.Underline)
            MyBase.OnCreateControl()
        End Sub

        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            MyBase.OnClick(e)
            If EditValue Is Nothing Then Return
            Try
                Process.Start(New ProcessStartInfo(EditValue.ToString) With {.WindowStyle = Properties.BrowserWindowStyle})
            Catch ex As Exception
                ' no browser or mail program to hand it to
            End Try
        End Sub
    End Class

    ''' <summary>
    ''' A bar filled up to Position between Properties.Minimum and Maximum; with ShowTitle the
    ''' percentage is written on it (format from the editors' Active localizer).
    ''' </summary>
    Public Class ProgressBarControl
        Inherits Control

        Public ReadOnly Property Properties As New RepositoryItemProgressBar
        Private pos As Integer

        Public Sub New()
            DoubleBuffered = True
            AddHandler Properties.PropertiesChanged, Sub() Invalidate()
        End Sub

        Public Property Position As Integer
            Get
                Return pos
            End Get
            Set(ByVal value As Integer)
                pos = Math.Max(Properties.Minimum, Math.Min(Properties.Maximum, value))
                ' Shown at once: the import sets it inside its working loop
                Refresh()
            End Set
        End Property

        Public Property EditValue As Object
            Get
                Return Position
            End Get
            Set(ByVal value As Object)
                Position = CInt(value)
            End Set
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim r As Rectangle = ClientRectangle
            e.Graphics.FillRectangle(SystemBrushes.Window, r)
            Dim span As Integer = Math.Max(1, Properties.Maximum - Properties.Minimum)
            Dim done As Double = (pos - Properties.Minimum) / span
            e.Graphics.FillRectangle(SystemBrushes.Highlight, New Rectangle(r.X, r.Y, CInt(r.Width * done), r.Height))
            e.Graphics.DrawRectangle(SystemPens.ControlDark, r.X, r.Y, r.Width - 1, r.Height - 1)
            If Properties.ShowTitle Then
                Dim title As String = String.Format(Localizer.GetString(StringId.PercentFormat), CInt(done * 100))
                TextRenderer.DrawText(e.Graphics, title, Font, r, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
            End If
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Repository

    ''' <summary>
    ''' Settings of an editor. Styling settings are kept only; EndInit and the settings an editor
    ''' shows raise PropertiesChanged so that the editor applies them.
    ''' </summary>
    Public Class RepositoryItem
        Inherits System.ComponentModel.Component
        Implements System.ComponentModel.ISupportInitialize

        Public Property Name As String
        Public Property AutoHeight As Boolean = True
        Public Property AllowFocused As Boolean = True
        Public Property AccessibleRole As AccessibleRole
        Public Property BorderStyle As BorderStyles
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearanceFocused As New AppearanceObject
        ''' <summary>
        ''' Only stored in this stub, and nothing here draws by it; DevExpress editors paint with
        ''' the skin their LookAndFeel names.
        ''' </summary>
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Friend Event PropertiesChanged As EventHandler

        Protected Sub OnPropertiesChanged()
            RaiseEvent PropertiesChanged(Me, EventArgs.Empty)
        End Sub

        ''' <summary>
        ''' This body is empty, so settings made between BeginInit and EndInit raise
        ''' PropertiesChanged at once; in DevExpress, BeginInit holds updates until EndInit.
        ''' </summary>
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
            OnPropertiesChanged()
        End Sub
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem

        Private maxLen As Integer

        Public Property MaxLength As Integer
            Get
                Return maxLen
            End Get
            Set(ByVal value As Integer)
                maxLen = value
                OnPropertiesChanged()
            End Set
        End Property
    End Class

    Public Class RepositoryItemImageComboBox
        Inherits RepositoryItemTextEdit

        Public ReadOnly Property Items As New ImageComboBoxItemCollection
        Public ReadOnly Property Buttons As New EditorButtonCollection
        Public Property PopupSizeable As Boolean
    End Class

    Public Class RepositoryItemHyperLinkEdit
        Inherits RepositoryItemTextEdit

        Private cap As String = ""
        Public Property BrowserWindowStyle As ProcessWindowStyle

        Public Property Caption As String
            Get
                Return cap
            End Get
            Set(ByVal value As String)
                cap = value
                OnPropertiesChanged()
            End Set
        End Property
    End Class

    Public Class RepositoryItemProgressBar
        Inherits RepositoryItem

        Public Property Minimum As Integer = 0
        Public Property Maximum As Integer = 100
        Public Property ShowTitle As Boolean
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Controls

    Public Enum ButtonPredefines
        Combo
    End Enum

    Public Enum BorderStyles
        [Default]
        NoBorder
        Office2003
    End Enum

    ''' <summary>A list item carrying a value.</summary>
    Public Class ComboBoxItem
        Public Property Value As Object

        Public Sub New(ByVal value As Object)
            Me.Value = value
        End Sub
    End Class

    ''' <summary>A list item shown by its Description, carrying a value.</summary>
    Public Class ImageComboBoxItem
        Inherits ComboBoxItem

        Public Property Description As String
        Public Property ImageIndex As Integer

        Public Sub New(ByVal description As String, ByVal value As Object, ByVal imageIndex As Integer)
            MyBase.New(value)
            Me.Description = description
            Me.ImageIndex = imageIndex
        End Sub

        Public Overrides Function ToString() As String
            Return Description
        End Function
    End Class

    ''' <summary>The items of an image combo; every change is mirrored in the combo's list.</summary>
    Public Class ImageComboBoxItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of ImageComboBoxItem)

        Friend Owner As ImageComboBoxEdit

        Private Sub Changed(ByVal index As Integer, ByVal item As ImageComboBoxItem, ByVal change As Char)
            If Owner IsNot Nothing Then Owner.ItemsChanged(index, item, change)
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As ImageComboBoxItem)
            MyBase.InsertItem(index, item)
            Changed(index, item, "I"c)
        End Sub

        Protected Overrides Sub SetItem(ByVal index As Integer, ByVal item As ImageComboBoxItem)
            MyBase.SetItem(index, item)
            Changed(index, item, "S"c)
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            MyBase.RemoveItem(index)
            Changed(index, Nothing, "R"c)
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Changed(-1, Nothing, "C"c)
        End Sub
    End Class

    ''' <summary>A button of an editor; the drop-down list brings its own.</summary>
    Public Class EditorButton
        Public Property Kind As ButtonPredefines

        Public Sub New()
        End Sub

        Public Sub New(ByVal kind As ButtonPredefines)
            Me.Kind = kind
        End Sub
    End Class

    Public Class EditorButtonCollection
        Inherits List(Of EditorButton)
    End Class

End Namespace
