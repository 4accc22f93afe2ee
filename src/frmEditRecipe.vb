''' <summary>
''' The recipe row dialog of frmRecipes: one component, chosen by code or by name, and its amount.
''' The result goes back through rcpOKpressed and the rcpComp values of mdDeclarations.
''' </summary>
Public Class frmEditRecipe
    ''' <summary>
    ''' KeyPreview is set on the form, so Escape reaches this handler even when a child control has
    ''' focus.
    ''' </summary>
    Private Sub frmEditRecipe_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frmEditRecipe_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor

        Me.Text = lang(97)
        Label1.Text = lang(98) & " :"
        Label2.Text = lang(99) & " :"
        Label3.Text = lang(100) & " :"
        ' No lang number holds OK or Cancel. The confirm button reads Add Row (as the button that
        ' opened it) or Update (as Save reads on a loaded record); Cancel reads Close.
        If rcpNewRow Then
            cmdOK.Text = lang(71)
        Else
            cmdOK.Text = lang(19)
        End If
        cmdCancel.Text = lang(15)

        AddComponentCodesToImageCombos(cmbCode)
        AddComponentNamesToImageCombos(cmbName)

        ' A changed row starts on its own component and amount; a new row starts empty.
        If rcpNewRow = False Then
            ' Selecting the code raises cmbCode_SelectedIndexChanged, which selects the name.
            cmbCode.SelectedIndex = FindComponentIndex(cmbCode, rcpCompID)
            txtAmount.Text = CStr(rcpCompAmount)
        End If

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Index of the item whose value is the PaintID, or -1 when the list has no such item. Both
    ''' combos carry PaintID as value, so a code and a name are matched this way.
    ''' </summary>
    Private Function FindComponentIndex(ByVal cmbList As DevExpress.XtraEditors.ImageComboBoxEdit, ByVal compID As Long) As Integer
        Dim itemNo As Integer

        FindComponentIndex = -1
        For itemNo = 0 To cmbList.Properties.Items.Count - 1
            If CLng(cmbList.Properties.Items.Item(itemNo).Value.ToString) = compID Then
                FindComponentIndex = itemNo
                Exit For
            End If
        Next
    End Function

    Private Sub cmbCode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCode.SelectedIndexChanged
        Dim itemNo As Integer

        If cmbCode.SelectedIndex < 0 Then Exit Sub
        ' The name follows the code. The index is set only when it differs, so the name's own
        ' handler does not send the change back.
        itemNo = FindComponentIndex(cmbName, CLng(cmbCode.Properties.Items.Item(cmbCode.SelectedIndex).Value.ToString))
        If cmbName.SelectedIndex <> itemNo Then cmbName.SelectedIndex = itemNo
    End Sub

    Private Sub cmbName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbName.SelectedIndexChanged
        Dim itemNo As Integer

        If cmbName.SelectedIndex < 0 Then Exit Sub
        ' The code follows the name, as above.
        itemNo = FindComponentIndex(cmbCode, CLng(cmbName.Properties.Items.Item(cmbName.SelectedIndex).Value.ToString))
        If cmbCode.SelectedIndex <> itemNo Then cmbCode.SelectedIndex = itemNo
    End Sub

    Private Sub txtAmount_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAmount.KeyPress
        ' Digits pass unchanged. Any other key is replaced by what DecPress returns for it, given
        ' the current text.
        If IsNumeric(e.KeyChar) = False Then e.KeyChar = DecPress(e.KeyChar, CType(sender, DevExpress.XtraEditors.TextEdit).Text)
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim compAmount As Single

        ' ChangeCommaToSystem gives "0" for text that is no number, such as "" or "-", so such an
        ' amount is refused below with the rest.
        compAmount = CSng(ChangeCommaToSystem(Trim(txtAmount.Text)))

        If cmbCode.SelectedIndex < 0 Or compAmount <= 0 Then
            MsgBox(lang(101), MsgBoxStyle.Information, "RennonoMatcher")
            txtAmount.Focus()
            Exit Sub
        End If

        rcpCompID = CLng(cmbCode.Properties.Items.Item(cmbCode.SelectedIndex).Value.ToString)
        ' Code and name are read back from Paints, trimmed, as the grid shows them.
        rcpCompCode = cmbCode.Text
        rcpCompName = cmbName.Text
        GetComponentInfo(rcpCompID, rcpCompCode, rcpCompName)
        rcpCompAmount = compAmount
        rcpOKpressed = True

        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' rcpOKpressed stays False, so frmRecipes leaves its grid unchanged.
        Me.Close()
    End Sub
End Class
