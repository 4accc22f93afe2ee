Imports DevExpress.XtraEditors

''' <summary>
''' Formula list on the left and the editor for one formula on the right. Hidden labels hold the
''' state. lblCurID holds the loaded RecipeID as text, with 0 meaning a new, unsaved formula.
''' lblChanged holds Y or N for unsaved edits.
''' </summary>
Public Class frmRecipes

#Region "variable declerations"

    Private frmLoading As Boolean
    Private rcpDeletedCount As Long
    ''' <summary>
    ''' Holds the RecDetIDs of saved detail rows removed from the grid. Their database rows are
    ''' deleted only when the formula is saved. Slots are filled from index 1 upward and index 0
    ''' stays empty, so rcpDeletedCount is also the highest filled index.
    ''' </summary>
    Private rcpDeletedDetID(1) As Long

#End Region

#Region "Form Control Procedures"

    ''' <summary>
    ''' Asks before closing only when a saved formula (ID above 0) has unsaved changes. A new,
    ''' never-saved formula closes without a prompt. The form is then removed from the open-forms
    ''' list and the last remaining form is shown.
    ''' </summary>
    Private Sub frmRecipes_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Dim msgresult As Object
        If CLng(lblCurID.Text) > 0 And lblChanged.Text = "Y" Then
            msgresult = MsgBox(lang(83), MsgBoxStyle.Question + MsgBoxStyle.YesNo, "RennonoMatcher")
            If msgresult = MsgBoxResult.No Then
                e.Cancel = True
                Exit Sub
            End If
        End If

        Cursor = Cursors.WaitCursor

        ' acikForm is used from index 1 to acikFormSayisi. With only this form open, the list is
        ' reset to an empty two-slot array.
        If acikFormSayisi = 1 Then
            acikFormSayisi = 0
            ReDim acikForm(1)
        Else
            Dim sayac As Integer
            Dim sayac2 As Integer
            sayac = 0
            For sayac2 = 1 To acikFormSayisi
                ' This form's Tag is 500 in the designer, which is how it finds its own slot.
                If acikForm(sayac2).Tag = 500 Then
                    sayac = sayac2
                    Exit For
                End If
            Next
            ' Shifts the later entries down one place, then shrinks the array. Example: forms sit
            ' in slots 1 to 3 with this one at 2. Slot 3 moves to 2, slot 3 is cleared and the
            ' count becomes 2.
            For sayac2 = sayac To acikFormSayisi
                If sayac2 < acikFormSayisi Then
                    acikForm(sayac2) = acikForm(sayac2 + 1)
                Else
                    acikForm(acikFormSayisi) = Nothing
                End If
            Next
            acikFormSayisi = acikFormSayisi - 1
            ReDim Preserve acikForm(acikFormSayisi)
        End If

        ' The last entry becomes the active form again.
        If acikFormSayisi > 0 Then
            aktifForm = acikForm(acikFormSayisi)
            acikForm(acikFormSayisi).Show()
        End If

        Cursor = Cursors.Default

    End Sub


    Private Sub frmRecipes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Dim rcpPercent As String

        Cursor = Cursors.WaitCursor

        frmLoading = True

        'the control is being loaded, no items have been deleted from the recipe grid.
        rcpDeletedCount = 0

        'update the form object contents to corresponding language
        cmdNew.Text = lang(10)
        cmdEdit.Text = lang(11)
        cmdSave.Text = lang(13)
        cmdPrint.Text = lang(14)
        cmdClose.Text = lang(15)
        cmdDelete.Text = lang(16)
        ' Setting this hidden label raises Label3_TextChanged, which puts the language texts on
        ' the grid columns, labels and row buttons.
        Label3.Text = lang(74)

        'update format string to the recipe grids percent column
        rcpPercent = "{0:n" & rcpPercentDigit & "}"
        ' Overrides the designer's {0:n4}. Example: with rcpPercentDigit 2 the format is {0:n2},
        ' and 12.5 shows as 12.50.
        colAmount.DisplayFormat.FormatString = rcpPercent

        'update the comboboxes with information from the database
        UpdateScreenInfos(cmbGroup, cmbBase, cmbSerie)

        'load all recipes from database to display 
        LoadRecipesToGrid(dsFormulas)

        'set the formula buttons according to the count of the saved recipes
        If dsFormulas.Rows.Count > 0 Then
            cmdEdit.Enabled = True
            cmdPrint.Enabled = True
            cmdDelete.Enabled = True
        Else
            cmdEdit.Enabled = False
            cmdPrint.Enabled = False
            cmdDelete.Enabled = False
        End If

        'the control is being loaded, no recipe is currently selected.
        lblCurID.Text = "0"

        'no changes have been made to the recipe.
        lblChanged.Text = "N"

        frmLoading = False

        Cursor = Cursors.Default

    End Sub


    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click

        Me.Close()

    End Sub


#End Region

#Region "Formula Main Grid Procedures"

    ''' <summary>
    ''' Forwards to cmdEdit_Click only when editing is enabled, so an empty list does nothing.
    ''' </summary>
    Private Sub grFormulas_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grFormulas.DoubleClick

        'if the user has clicked on an area which does not contain any rows then do nothing
        If vvFormulas.FocusedRowHandle < 0 Then Exit Sub

        'else if the edit button is enabled then proceed else do nothing
        If cmdEdit.Enabled Then cmdEdit_Click(sender, e)

    End Sub

    ''' <summary>
    ''' Loads the focused formula into the editor. On a load error the editor goes back to the
    ''' new-formula state.
    ''' </summary>
    Private Sub cmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEdit.Click

        Dim cmbbaseSelected As Long
        Dim cmbserieSelected As Long
        Dim cmbbaseItemCount As Integer
        Dim cmbserieItemCount As Integer
        Dim cmbbaseItemNo As Integer
        Dim cmbserieItemNo As Integer
        Dim msgresult As Object

        'if the user has clicked on an area which does not contain any rows then do nothing
        If vvFormulas.FocusedRowHandle < 0 Then Exit Sub

        Cursor = Cursors.WaitCursor

        'if a row is already being edited then
        If CLng(lblCurID.Text) > 0 And lblChanged.Text = "Y" Then
            ' The normal cursor is shown while the question is open. No keeps the current edits
            ' and loads nothing.
            Cursor = Cursors.Default
            msgresult = MsgBox(lang(83), MsgBoxStyle.Question + MsgBoxStyle.YesNo, "RennonoMatcher")
            If msgresult = MsgBoxResult.No Then
                Exit Sub
            Else
                Cursor = Cursors.WaitCursor
            End If
        End If

        'write the recipeID value of the selected row to the curID buffer
        lblCurID.Text = CStr(vvFormulas.GetRowCellValue(vvFormulas.FocusedRowHandle, "RecipeID"))

        'change the error flag to false before updating the screeninfo information
        cmError = False

        ' These are cleared before loading. After the call they are compared with the combo items'
        ' Values to pick the base and series.
        cmbbaseSelected = 0
        cmbserieSelected = 0

        'update details for the selected recipe
        LoadSavedRecipe(CLng(lblCurID.Text), cmbGroup, txtNo, cmbBase, cmbSerie, dsRecipe, cmbbaseSelected, cmbserieSelected)

        ' Base is set before series on purpose. Selecting a base runs
        ' cmbBase_SelectedIndexChanged, which refills cmbSerie and selects its first item, so a
        ' series chosen earlier would be lost. If no item's Value equals the loaded ID, the combo
        ' keeps its current selection.
        cmbbaseItemCount = cmbBase.Properties.Items.Count - 1
        For cmbbaseItemNo = 0 To cmbbaseItemCount
            If CLng(cmbBase.Properties.Items.Item(cmbbaseItemNo).Value.ToString) = cmbbaseSelected Then
                cmbBase.SelectedIndex = cmbbaseItemNo
                Exit For
            End If
        Next

        cmbserieItemCount = cmbSerie.Properties.Items.Count - 1
        For cmbserieItemNo = 0 To cmbserieItemCount
            If CLng(cmbSerie.Properties.Items.Item(cmbserieItemNo).Value.ToString) = cmbserieSelected Then
                cmbSerie.SelectedIndex = cmbserieItemNo
                Exit For
            End If
        Next

        'if an error occured while updating the information about the selected recipe
        'then clear all screen information to its re=fault values

        If cmError Then

            'the control has just ben loaded and no recipe is selected
            lblCurID.Text = "0"
            ' Back to the new-formula state, as after cmdNew_Click.
            lblChanged.Text = "N"
            rcpDeletedCount = 0
            ReDim rcpDeletedDetID(1)

            dsRecipe.Rows.Clear()
            txtNo.Text = ""
            cmdSave.Text = lang(13)
            cmbGroup.Focus()

            Cursor = Cursors.Default

            MsgBox(lang(23), MsgBoxStyle.Critical, "RennonoMatcher")
            Exit Sub
        End If

        'if no chages to the recipe was made
        lblChanged.Text = "N"

        'if no error occurs set to edit mode
        'change the save button text from new to save
        cmdSave.Text = lang(19)

        'the control has just ben loaded and no items have been deleted from the recipe grid
        rcpDeletedCount = 0
        ' LoadSavedRecipe was given the combos, number box and grid. Any change it makes to them
        ' runs handlers that set lblChanged to Y, so the flag and this list are reset only after
        ' loading.
        ReDim rcpDeletedDetID(1)

        cmbGroup.Focus()

        Cursor = Cursors.Default

    End Sub

#End Region

#Region "Recipe Grid Procedures"

    Private Sub grRecipe_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grRecipe.DoubleClick

        'if the user has clicked on an area which does not contain any rows or if no rows have been selected then do nothing
        If vvRecipe.FocusedRowHandle < 0 Or dsRecipe.Rows.Count = 0 Then Exit Sub

        'else if the edit button is enabled then proceed else do nothing
        If cmdEditRow.Enabled Then cmdEditRow_Click(sender, e)

    End Sub

    Private Sub cmdEditRow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEditRow.Click

        Dim compID As Long
        Dim cmpCodeExists As Boolean
        Dim datarw As DataRow
        Dim olddatarw As DataRow
        Dim msgStr As String

        'if the user has clicked on an area which does not contain any rows 
        'or if no rows have been added yet then do nothing
        If vvRecipe.FocusedRowHandle < 0 Or dsRecipe.Rows.Count = 0 Then Exit Sub

        Cursor = Cursors.WaitCursor

        ' False marks this as a change to an existing row, unlike cmdAddRow_Click. The rcpComp
        ' values below are filled from that row before the dialog opens.
        rcpNewRow = False

        'reset the OK pressed flag to false
        rcpOKpressed = False

        'get the current row data of the selected row
        compID = CLng(vvRecipe.GetRowCellValue(vvRecipe.FocusedRowHandle, "RowID"))
        rcpCompID = CLng(vvRecipe.GetRowCellValue(vvRecipe.FocusedRowHandle, "PaintID"))
        rcpCompAmount = CSng(vvRecipe.GetRowCellValue(vvRecipe.FocusedRowHandle, "Amount"))

        'show rcpEdit form
        frmEditRecipe.ShowDialog()
        ' After the dialog closes, rcpOKpressed and the rcpComp values hold its result. Closing
        ' without OK leaves the grid unchanged.
        frmEditRecipe.Dispose()

        'if an amount is successfully entered for the selected component 
        'then update the old row values and remove mark the selected row as being edited
        If rcpOKpressed Then

            cmpCodeExists = False
            For Each olddatarw In dsRecipe.Rows
                ' The row being edited is skipped by RowID, so keeping the same colorant is not
                ' reported as a duplicate. The check in cmdAddRow_Click has no such exclusion.
                If CLng(olddatarw(1).ToString) = rcpCompID And CLng(olddatarw(5).ToString) <> compID Then
                    cmpCodeExists = True
                    Exit For
                End If
            Next

            If cmpCodeExists Then
                Cursor = Cursors.Default
                msgStr = lang(84)
                msgStr = ChangeString(msgStr, "&", rcpCompCode)
                msgStr = ChangeString(msgStr, "@", rcpCompName)
                MsgBox(msgStr, MsgBoxStyle.Information, "RennonoMatcher")
                Exit Sub
            End If

            For Each datarw In dsRecipe.Rows
                If CLng(datarw(5).ToString) = compID Then
                    datarw.BeginEdit()
                    datarw(1) = rcpCompID
                    datarw(2) = rcpCompCode
                    datarw(3) = rcpCompName
                    datarw(4) = rcpCompAmount
                    datarw.EndEdit()
                    Exit For
                End If
            Next

            ' Keeps every row in the Unchanged state, as the add and delete paths do.
            dsRecipe.AcceptChanges()

        End If

        Cursor = Cursors.Default

    End Sub

#End Region

#Region "Formula Details Procedures"

    Private Sub lblUpdate_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblUpdate.TextChanged

        ' A text change on the hidden lblUpdate runs UpdateScreenData on the recipe table.
        UpdateScreenData(dsRecipe)

    End Sub

    Private Sub cmbGroup_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbGroup.SelectedIndexChanged, cmbSerie.SelectedIndexChanged

        lblChanged.Text = "Y"

    End Sub


    Private Sub cmbBase_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbBase.SelectedIndexChanged

        Cursor = Cursors.WaitCursor

        lblChanged.Text = "Y"

        ' The series list depends on the chosen base. The first series is picked when the list has
        ' any items.
        AddRelatedSeriesToCombo(cmbSerie, CLng(cmbBase.Properties.Items.Item(cmbBase.SelectedIndex).Value))
        If cmbSerie.Properties.Items.Count > 0 Then cmbSerie.SelectedIndex = 0

        Cursor = Cursors.Default

    End Sub

    Private Sub txtNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNo.TextChanged

        lblChanged.Text = "Y"

    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click

        Cursor = Cursors.WaitCursor
        Dim msgresult As Object

        If CLng(lblCurID.Text) > 0 And lblChanged.Text = "Y" Then
            Cursor = Cursors.Default
            msgresult = MsgBox(lang(83), MsgBoxStyle.Question + MsgBoxStyle.YesNo, "RennonoMatcher")
            If msgresult = MsgBoxResult.No Then
                Exit Sub
            Else
                Cursor = Cursors.WaitCursor
            End If
        End If

        'reset the recipeID to zero and the change flag to no
        lblCurID.Text = "0"
        lblChanged.Text = "N"

        'the control has just ben loaded and no items have been deleted from the recipe grid
        rcpDeletedCount = 0
        ReDim rcpDeletedDetID(1)

        'delete the values in the recipe number and recipe grids
        dsRecipe.Rows.Clear()
        txtNo.Text = ""
        cmdSave.Text = lang(13)
        cmbGroup.Focus()

        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Any row change marks the formula as changed. Row delete and edit are enabled only while rows
    ''' exist.
    ''' </summary>
    Private Sub dsRecipe_RowChanged(ByVal sender As Object, ByVal e As System.Data.DataRowChangeEventArgs) Handles dsRecipe.RowChanged

        lblChanged.Text = "Y"

        If dsRecipe.Rows.Count = 0 Then
            cmdDelRow.Enabled = False
            cmdEditRow.Enabled = False
        Else
            cmdDelRow.Enabled = True
            cmdEditRow.Enabled = True
        End If

    End Sub

    Public Sub PrintFormulaList()

        Cursor = Cursors.WaitCursor

        ' From here on every failing statement is skipped and the next one runs, so the cursor is
        ' always reset at the end.
        On Error Resume Next

        Dim composLink As New DevExpress.XtraPrintingLinks.CompositeLink(New DevExpress.XtraPrinting.PrintingSystem)

        composLink.PaperKind = System.Drawing.Printing.PaperKind.A4

        composLink.Margins.Top = 59
        composLink.Margins.Bottom = 59
        composLink.Margins.Left = 59
        composLink.Margins.Right = 59
        composLink.Landscape = False

        composLink.PrintingSystem.PreviewRibbonFormEx.ShowInTaskbar = False
        composLink.PrintingSystem.PreviewRibbonFormEx.MinimizeBox = False
        composLink.PrintingSystem.PreviewRibbonFormEx.WindowState = FormWindowState.Maximized
        composLink.PrintingSystem.PreviewRibbonFormEx.Text = Me.Text & lang(85) & " - " & lang(30)

        AddHandler composLink.CreateMarginalHeaderArea, AddressOf composLink_CreateMarginalHeaderArea

        Dim compLink As New DevExpress.XtraPrinting.PrintableComponentLink

        compLink.Component = grFormulas

        composLink.Links.Add(compLink)

        Dim headerRows As New DevExpress.XtraPrinting.PageHeaderArea
        ' The three cells are left, centre and right, and the title goes in the centre.
        headerRows.Content.AddRange(New String() {"", lang(85), ""})

        Dim footerRows As New DevExpress.XtraPrinting.PageFooterArea
        footerRows.Content.AddRange(New String() {[String].Concat(DevExpress.XtraPrinting.Localization.PreviewLocalizer.GetString(DevExpress.XtraPrinting.Localization.PreviewStringId.MarginalHeader_CompanyTitle), _
            DevExpress.XtraPrinting.Localization.PreviewLocalizer.GetString(DevExpress.XtraPrinting.Localization.PreviewStringId.MarginalHeader_UserTitle), " / ", [String].Format("RennonoMatcher v.{0}.{1:0}.{2:0} by Lorrovan", My.Application.Info.Version.Major, My.Application.Info.Version.Minor, My.Application.Info.Version.Revision)), "Rennono", lang(31) & ":" & DevExpress.XtraPrinting.Localization.PreviewLocalizer.GetString(DevExpress.XtraPrinting.Localization.PreviewStringId.MarginalHeader_UserNameTitle)})

        composLink.PageHeaderFooter = New DevExpress.XtraPrinting.PageHeaderFooter(headerRows, footerRows)

        Dim headerFooter As DevExpress.XtraPrinting.PageHeaderFooter = TryCast(composLink.PageHeaderFooter, DevExpress.XtraPrinting.PageHeaderFooter)

        Dim fHeader As New Font("Tahoma", 12, FontStyle.Bold)
        Dim fFooter As New Font("Tahoma", 7, FontStyle.Regular)

        headerFooter.Header.Font = fHeader
        headerFooter.Footer.Font = fFooter

        headerFooter.Header.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Center

        composLink.CreateDocument()

        composLink.PrintingSystem.PreviewRibbonFormEx.RibbonControl.Pages(0).Groups(0).Visible = False

        composLink.ShowRibbonPreviewDialog(DevExpress.LookAndFeel.UserLookAndFeel.Default)

        Cursor = Cursors.Default

    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click

        Cursor = Cursors.WaitCursor

        PrintFormulaList()

        Cursor = Cursors.Default

    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click

        Dim msgresult As Object

        'if there is no recipe selected, then do nothing
        If CLng(lblCurID.Text) = 0 Then
            ' Delete works on the formula loaded in the editor (lblCurID), not on the row focused
            ' in the list.
            MsgBox(lang(86), MsgBoxStyle.Information, "RennonoMatcher")
            Exit Sub
        End If

        Cursor = Cursors.Default
        msgresult = MsgBox(lang(87), MsgBoxStyle.Question + MsgBoxStyle.YesNo, "RennonoMatcher")
        If msgresult = MsgBoxResult.No Then Exit Sub

        Cursor = Cursors.WaitCursor
        cmError = False
        ' Details are deleted before the main record. If that step fails, the main record is kept.
        DeleteRecipeDetails(CLng(lblCurID.Text))

        If Not cmError Then
            DeleteRecipeMain(CLng(lblCurID.Text))
            If cmError Then
                Cursor = Cursors.Default
                MsgBox(lang(29), MsgBoxStyle.Critical, "RennonoMatcher")
                Exit Sub
            End If
        Else
            Cursor = Cursors.Default
            MsgBox(lang(29), MsgBoxStyle.Critical, "RennonoMatcher")
            Exit Sub
        End If

        LoadRecipesToGrid(dsFormulas)

        If dsFormulas.Rows.Count > 0 Then
            cmdEdit.Enabled = True
            cmdPrint.Enabled = True
            cmdDelete.Enabled = True
        Else
            cmdEdit.Enabled = False
            cmdPrint.Enabled = False
            cmdDelete.Enabled = False
        End If

        'the control is being loaded, no recipe is currently selected.
        lblCurID.Text = "0"

        'no changes have been made to the recipe.
        lblChanged.Text = "N"

        'the control has just ben loaded and no items have been deleted from the recipe grid
        rcpDeletedCount = 0
        ReDim rcpDeletedDetID(1)

        'delete the values in the recipe number and recipe grids
        dsRecipe.Rows.Clear()
        txtNo.Text = ""

        'change the save button text from new to save
        cmdSave.Text = lang(13)

        'set the focus to group combo box
        cmbGroup.Focus()

        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Validates the input, then either updates the loaded formula (lblCurID above 0) or inserts a
    ''' new one. Both paths finish by reloading both grids from the database. The mode comes from
    ''' lblCurID, not from the button text.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click

        Cursor = Cursors.WaitCursor

        Dim datarw As DataRow
        Dim blankAmountExists As Boolean
        Dim i As Integer

        Dim cmbbaseSelected As Long
        Dim cmbserieSelected As Long
        Dim msgresult As Object
        Dim curSaveDate As Date
        Dim curmsgStr As String

        Dim prDetId As Long
        Dim rowIndex As Long

        Dim newformulaID As Integer
        Dim newbaseSelected As Long
        Dim newserieSelected As Long
        Dim newmsgresult As Object
        Dim newSaveDate As Date
        Dim newmsgStr As String
        Dim newDetID As Long
        Dim detError As Boolean

        ' Trim makes a number made only of spaces count as empty.
        If Len(Trim(txtNo.Text)) = 0 Then
            Cursor = Cursors.Default
            MsgBox(lang(88), MsgBoxStyle.Information, "RennonoMatcher")
            Exit Sub
        ElseIf dsRecipe.Rows.Count = 0 Then
            Cursor = Cursors.Default
            MsgBox(lang(89), MsgBoxStyle.Information, "RennonoMatcher")
            Exit Sub
        End If

        'check if there is not a blank value in the recipe grid
        blankAmountExists = False
        For Each datarw In dsRecipe.Rows
            ' Zero and negative amounts are both rejected.
            If CSng(datarw(4).ToString) <= 0 Then
                blankAmountExists = True
            End If
        Next

        If blankAmountExists Then
            Cursor = Cursors.Default
            MsgBox(lang(90), MsgBoxStyle.Information, "RennonoMatcher")
            Exit Sub
        End If

        'if the current action is updating the recipe details then
        If CLng(lblCurID.Text) > 0 Then

            ' A formula whose number, group, base and series are already in use is refused. The
            ' loaded ID is passed along, and on the insert path below it is always 0.
            If IsFormulaSaved(Trim(txtNo.Text), CLng(cmbGroup.Properties.Items.Item(cmbGroup.SelectedIndex).Value.ToString), CLng(cmbBase.Properties.Items.Item(cmbBase.SelectedIndex).Value.ToString), CLng(cmbSerie.Properties.Items.Item(cmbSerie.SelectedIndex).Value.ToString), CLng(lblCurID.Text)) > 0 Then
                curmsgStr = lang(91)
                ' lang(91) holds the placeholders &, @, $ and €, which are replaced by the number,
                ' group, base and series.
                curmsgStr = ChangeString(curmsgStr, "&", Trim(txtNo.Text))
                curmsgStr = ChangeString(curmsgStr, "@", cmbGroup.Text)
                curmsgStr = ChangeString(curmsgStr, "$", cmbBase.Text)
                curmsgStr = ChangeString(curmsgStr, "€", cmbSerie.Text)
                Cursor = Cursors.Default
                MsgBox(curmsgStr, MsgBoxStyle.Information, "RennonoMatcher")
                Exit Sub
            End If

            Cursor = Cursors.Default
            msgresult = MsgBox(lang(92), MsgBoxStyle.Question + MsgBoxStyle.YesNo, "RennonoMatcher")
            If msgresult = MsgBoxResult.No Then Exit Sub

            Cursor = Cursors.WaitCursor

            'update the recipe main informations 
            cmError = False
            ' Drops fractions of a second. For example, 14:03:27.845 is stored as 14:03:27.
            curSaveDate = New Date(Now.Year, Now.Month, Now.Day, Now.Hour, Now.Minute, Now.Second)
            UpdateFormulaMain(CLng(lblCurID.Text), Trim(txtNo.Text), CLng(cmbGroup.Properties.Items.Item(cmbGroup.SelectedIndex).Value.ToString), CLng(cmbBase.Properties.Items.Item(cmbBase.SelectedIndex).Value.ToString), CLng(cmbSerie.Properties.Items.Item(cmbSerie.SelectedIndex).Value.ToString), curSaveDate)

            If cmError Then
                Cursor = Cursors.Default
                MsgBox(lang(23), MsgBoxStyle.Critical, "RennonoMatcher")
                Exit Sub
            End If

            'update the recipe details of the currently returning recipe
            'if any rows are not saved insert them as a new row
            detError = False
            For Each datarw In dsRecipe.Rows
                If CLng(datarw(0).ToString) = 0 Then

                    prDetId = LoadNewFormulaDetID()
                    cmError = False
                    InsertFormulaDetail(prDetId, CLng(lblCurID.Text), CLng(datarw(1).ToString), ChangeComma(datarw(4).ToString))
                    ' Writing the new RecDetID back raises dsRecipe_RowChanged, which sets
                    ' lblChanged to Y. That is why the flag is cleared only after this loop. If
                    ' the insert failed, the row keeps RecDetID 0 and the save stops after the
                    ' loop, so the row is inserted again on the next save.
                    If Not cmError Then
                        datarw.BeginEdit()
                        datarw(0) = prDetId
                        datarw.EndEdit()
                    End If
                Else
                    UpdateFormulaDetail(CLng(datarw(0).ToString), CLng(lblCurID.Text), CLng(datarw(1).ToString), ChangeComma(datarw(4).ToString))
                End If
                If cmError Then detError = True
            Next

            dsRecipe.AcceptChanges()

            ' A row that failed stays in the grid and unsaved, as do the removed rows.
            If detError Then
                Cursor = Cursors.Default
                MsgBox(lang(23), MsgBoxStyle.Critical, "RennonoMatcher")
                Exit Sub
            End If

            ' Removed rows are deleted only after the inserts and updates, reading slots 1 to
            ' rcpDeletedCount.
            If rcpDeletedCount > 0 Then
                For rowIndex = 1 To rcpDeletedCount
                    DeleteRecipeDetailRow(rcpDeletedDetID(rowIndex))
                Next
            End If

            'the changes are saved, reset the update flag
            lblChanged.Text = "N"

            rcpDeletedCount = 0
            ReDim rcpDeletedDetID(1)

            LoadRecipesToGrid(dsFormulas)

            ' After the reload the formula is focused again by RecipeID. The column is Integer,
            ' hence CInt.
            i = CInt(lblCurID.Text)
            vvFormulas.FocusedRowHandle = vvFormulas.LocateByValue(0, vvFormulas.Columns("RecipeID"), i)

            'Enable the formulas grid buttons
            If dsFormulas.Rows.Count > 0 Then
                cmdEdit.Enabled = True
                cmdPrint.Enabled = True
                cmdDelete.Enabled = True
            Else
                cmdEdit.Enabled = False
                cmdPrint.Enabled = False
                cmdDelete.Enabled = False
            End If

            cmError = False

            cmbbaseSelected = 0
            cmbserieSelected = 0

            ' Reloading from the database shows the stored values and the RecDetIDs just assigned.
            LoadSavedRecipe(CLng(lblCurID.Text), cmbGroup, txtNo, cmbBase, cmbSerie, dsRecipe, cmbbaseSelected, cmbserieSelected)

            If cmError Then

                'the control has just ben loaded and no recipe is selected
                lblCurID.Text = "0"
                lblChanged.Text = "N"
                rcpDeletedCount = 0
                ReDim rcpDeletedDetID(1)

                dsRecipe.Rows.Clear()
                txtNo.Text = ""
                cmdSave.Text = lang(13)
                cmbGroup.Focus()

                Cursor = Cursors.Default

                MsgBox(lang(93), MsgBoxStyle.Critical, "RennonoMatcher")
                Exit Sub
            End If

            'the changes are saved, reset the update flag
            lblChanged.Text = "N"
            cmdSave.Text = lang(19)

            rcpDeletedCount = 0
            ReDim rcpDeletedDetID(1)

            cmbGroup.Focus()

            Cursor = Cursors.Default

        Else

            'if the current action is insertion of the new recipe details
            Cursor = Cursors.WaitCursor

            If IsFormulaSaved(Trim(txtNo.Text), CLng(cmbGroup.Properties.Items.Item(cmbGroup.SelectedIndex).Value.ToString), CLng(cmbBase.Properties.Items.Item(cmbBase.SelectedIndex).Value.ToString), CLng(cmbSerie.Properties.Items.Item(cmbSerie.SelectedIndex).Value.ToString), CLng(lblCurID.Text)) > 0 Then
                newmsgStr = lang(91)
                newmsgStr = ChangeString(newmsgStr, "&", Trim(txtNo.Text))
                newmsgStr = ChangeString(newmsgStr, "@", cmbGroup.Text)
                newmsgStr = ChangeString(newmsgStr, "$", cmbBase.Text)
                newmsgStr = ChangeString(newmsgStr, "€", cmbSerie.Text)
                Cursor = Cursors.Default
                MsgBox(newmsgStr, MsgBoxStyle.Information, "RennonoMatcher")
                Exit Sub
            End If

            Cursor = Cursors.Default
            newmsgresult = MsgBox(lang(94), MsgBoxStyle.Question + MsgBoxStyle.YesNo, "RennonoMatcher")
            If newmsgresult = MsgBoxResult.No Then Exit Sub

            Cursor = Cursors.WaitCursor

            'save the recipe main details
            cmError = False
            newformulaID = CInt(LoadNewFormulaID())
            ' Set before the inserts because the detail rows below take their parent ID from
            ' lblCurID.
            lblCurID.Text = CStr(newformulaID)
            newSaveDate = New Date(Now.Year, Now.Month, Now.Day, Now.Hour, Now.Minute, Now.Second)
            InsertFormulaMain(newformulaID, Trim(txtNo.Text), CLng(cmbGroup.Properties.Items.Item(cmbGroup.SelectedIndex).Value.ToString), CLng(cmbBase.Properties.Items.Item(cmbBase.SelectedIndex).Value.ToString), CLng(cmbSerie.Properties.Items.Item(cmbSerie.SelectedIndex).Value.ToString), newSaveDate)

            'if an error occured then warn the user
            If cmError Then
                lblCurID.Text = "0"
                Cursor = Cursors.Default
                MsgBox(lang(25), MsgBoxStyle.Critical, "RennonoMatcher")
                Exit Sub
            End If

            'save each of the recipe details for the new recipeID
            detError = False
            For Each datarw In dsRecipe.Rows
                newDetID = LoadNewFormulaDetID()
                cmError = False
                InsertFormulaDetail(newDetID, CLng(lblCurID.Text), CLng(datarw(1).ToString), ChangeComma(datarw(4).ToString))
                ' The write-back sets lblChanged to Y through dsRecipe_RowChanged, so the flag is
                ' cleared only after the loop. A failed insert leaves RecDetID 0 and stops the save
                ' after the loop; the formula is saved, so the next save inserts the row.
                If Not cmError Then
                    datarw.BeginEdit()
                    datarw(0) = newDetID
                    datarw.EndEdit()
                End If
                If cmError Then detError = True
            Next

            dsRecipe.AcceptChanges()

            If detError Then
                cmdSave.Text = lang(19)
                Cursor = Cursors.Default
                MsgBox(lang(25), MsgBoxStyle.Critical, "RennonoMatcher")
                Exit Sub
            End If

            'the changes are saved, reset the update flag
            lblChanged.Text = "N"

            rcpDeletedCount = 0
            ReDim rcpDeletedDetID(1)

            LoadRecipesToGrid(dsFormulas)

            newformulaID = CInt(lblCurID.Text)
            vvFormulas.FocusedRowHandle = vvFormulas.LocateByValue(0, vvFormulas.Columns("RecipeID"), newformulaID)

            If dsFormulas.Rows.Count > 0 Then
                cmdEdit.Enabled = True
                cmdPrint.Enabled = True
                cmdDelete.Enabled = True
            Else
                cmdEdit.Enabled = False
                cmdPrint.Enabled = False
                cmdDelete.Enabled = False
            End If

            cmError = False

            newbaseSelected = 0
            newserieSelected = 0

            LoadSavedRecipe(CLng(lblCurID.Text), cmbGroup, txtNo, cmbBase, cmbSerie, dsRecipe, newbaseSelected, newserieSelected)

            If cmError Then

                'the control has just ben loaded and no recipe is selected
                lblCurID.Text = "0"
                lblChanged.Text = "N"
                rcpDeletedCount = 0
                ReDim rcpDeletedDetID(1)

                dsRecipe.Rows.Clear()
                txtNo.Text = ""
                cmdSave.Text = lang(13)
                cmbGroup.Focus()

                Cursor = Cursors.Default

                MsgBox(lang(93), MsgBoxStyle.Critical, "RennonoMatcher")
                Exit Sub
            End If

            'the changes are saved, reset the update flag
            lblChanged.Text = "N"

            rcpDeletedCount = 0
            ReDim rcpDeletedDetID(1)

            cmdSave.Text = lang(19)
            cmbGroup.Focus()

            Cursor = Cursors.Default

        End If

    End Sub

    Private Sub cmdAddRow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddRow.Click

        Dim cmpCodeExists As Boolean
        Dim datarw As DataRow
        Dim olddatarw As DataRow
        Dim msgStr As String
        Dim rcpMaxRowID As Long

        Cursor = Cursors.WaitCursor

        'set the new row value of the ocntroller
        rcpNewRow = True

        'reset the OK pressed flag to false
        rcpOKpressed = False

        'load the form to enter the amount for the colorant
        frmEditRecipe.ShowDialog()
        frmEditRecipe.Dispose()

        'the new row gets a row id above the highest one in the recipe grid
        rcpMaxRowID = 1
        ' The new ID starts at 1 and ends one above the highest RowID. For example, RowIDs 1, 2
        ' and 5 give 6, and an empty grid gives 1. RowID identifies rows inside the grid only,
        ' while RecDetID stays 0 until the row is saved.
        For Each olddatarw In dsRecipe.Rows
            If CLng(olddatarw(5).ToString) >= rcpMaxRowID Then rcpMaxRowID = CLng(olddatarw(5).ToString) + 1
        Next

        'if an amount is successfully entered for the selected color then
        'update the current recipe grid with the new values
        If rcpOKpressed Then

            cmpCodeExists = False
            For Each olddatarw In dsRecipe.Rows
                If CLng(olddatarw(1).ToString) = rcpCompID Then
                    cmpCodeExists = True
                    Exit For
                End If
            Next

            If cmpCodeExists Then
                Cursor = Cursors.Default
                msgStr = lang(84)
                msgStr = ChangeString(msgStr, "&", rcpCompCode)
                msgStr = ChangeString(msgStr, "@", rcpCompName)
                MsgBox(msgStr, MsgBoxStyle.Information, "RennonoMatcher")
                Exit Sub
            End If

            datarw = dsRecipe.NewRow
            ' RecDetID 0 marks the row as unsaved. cmdSave_Click inserts such rows and updates the
            ' rest.
            datarw(0) = 0
            datarw(1) = rcpCompID
            datarw(2) = rcpCompCode
            datarw(3) = rcpCompName
            datarw(4) = rcpCompAmount
            datarw(5) = rcpMaxRowID
            dsRecipe.Rows.Add(datarw)

        End If

        Cursor = Cursors.Default

    End Sub

    Private Sub grRecipe_EditorKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles grRecipe.EditorKeyPress

        'check if the editor is active
        'if it is then check if the active cell is the one to be edited 
        'check if the entered value is numeric or decimal separator
        'if not then ignore the key press, else proceed as usual

        If vvRecipe.FocusedColumn Is colAmount Then
            If vvRecipe.IsEditing Then
                ' Digits pass through unchanged. Any other key is replaced by DecPress's result,
                ' which is given the editor's current text.
                If Not (IsNumeric(e.KeyChar)) Then
                    e.KeyChar = DecPress(e.KeyChar, Me.vvRecipe.EditingValue.ToString)
                End If
            End If
        End If

    End Sub


    Private Sub cmdDelRow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelRow.Click

        Dim msgresult As Object
        Dim rcpDetID As Long
        Dim rcpRowId As Long
        Dim cursorIndex As Object

        If dsRecipe.Rows.Count = 0 Then Exit Sub

        If vvRecipe.FocusedRowHandle < 0 Then
            MsgBox(lang(95), MsgBoxStyle.Information, "RennonoMatcher")
            Exit Sub
        End If

        'show a warning message before deleting the selected row
        'the process is only executed if the user cliks on YES
        '
        'if the user clicks YES then remember the detail id of a saved row
        'and delete the selected row from recipe grid

        msgresult = MsgBox(lang(96), MsgBoxStyle.Question + MsgBoxStyle.YesNo, "RennonoMatcher")
        If msgresult = MsgBoxResult.No Then Exit Sub

        Cursor = Cursors.WaitCursor

        rcpDetID = CLng(vvRecipe.GetRowCellValue(vvRecipe.FocusedRowHandle, "RecDetID"))
        rcpRowId = CLng(vvRecipe.GetRowCellValue(vvRecipe.FocusedRowHandle, "RowID"))

        ' A row with RecDetID 0 was never saved, so there is nothing to delete in the database. It
        ' is only removed from the grid.
        If rcpDetID > 0 Then
            rcpDeletedCount = rcpDeletedCount + 1
            ' Grows the array one slot at a time. Example: the initial array has indices 0 and 1,
            ' and the first deletion stores at 1. The second deletion makes the count 2, which
            ' equals the length, so the array is resized to indices 0 to 2 and the ID is stored at
            ' 2.
            If rcpDeletedCount >= rcpDeletedDetID.GetLength(0) Then
                ReDim Preserve rcpDeletedDetID(CInt(rcpDeletedCount))
            End If
            rcpDeletedDetID(CInt(rcpDeletedCount)) = rcpDetID
        End If

        With dsRecipe.Rows
            ' Rows are matched by RowID rather than by position, since a grid row handle need not
            ' equal the table index. The loop counter starts at 1, hence the minus one.
            For cursorIndex = 1 To .Count
                If CLng(.Item(cursorIndex - 1).Item(5).ToString) = rcpRowId Then
                    .Item(cursorIndex - 1).Delete()
                    Exit For
                End If
            Next
        End With

        ' Makes the deletion final so no row stays in the Deleted state. Later loops read every
        ' row's fields, and a deleted row refuses that.
        dsRecipe.AcceptChanges()

        Cursor = Cursors.Default

    End Sub

#End Region

#Region "Language Manipulation"

    Private Sub Label3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.TextChanged

        colPaintCode.Caption = lang(79)
        colPaintName.Caption = lang(59)
        colAmount.Caption = lang(80)
        colColorSerie.Caption = lang(81)
        colColorNo.Caption = lang(75)
        colSaveDate.Caption = lang(82)
        colBaseName.Caption = lang(76)
        colSerieName.Caption = lang(77)

        Label1.Text = lang(74)
        Label4.Text = lang(75)
        Label5.Text = lang(76)
        Label6.Text = lang(77)
        Label2.Text = lang(78)

        cmdAddRow.Text = lang(71)
        cmdDelRow.Text = lang(72)
        cmdEditRow.Text = lang(73)

    End Sub

#End Region

End Class
