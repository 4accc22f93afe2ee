' Lets the user create, rename, re-link and delete series and print the series list. Each series
' is a named record tied to a base chosen in a combo. The hidden label lblCurID holds the selected
' record's ID, and "0" means a new entry. Edit fills the editor from the focused grid row. Save
' then either updates that ID or inserts a new one, and Delete needs an ID loaded by Edit. After
' each write the grid is reloaded from dsBases, the Edit, Print and Delete buttons are enabled
' only if rows remain, and the editor returns to new-entry mode.
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrintingLinks

Public Class frmSeries
    ''' <summary>
    ''' Sets up the form in new-entry mode. It localizes the captions, fills the base combo and
    ''' selects its first item when there is one, then loads the grid. Setting Label1.Text also
    ''' raises Label1_TextChanged, which localizes the grid column captions.
    ''' </summary>
    Private Sub frmSeries_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor

        Me.Left = 0
        Me.Top = 0

        cmdNew.Text = lang(10)
        cmdEdit.Text = lang(11)
        cmdSave.Text = lang(13)
        cmdPrint.Text = lang(14)
        cmdClose.Text = lang(15)
        cmdDelete.Text = lang(16)
        Label1.Text = lang(37) + " :"
        Label3.Text = lang(38) + " :"
        Label2.Text = lang(39)

        AddBasesToCombo(cmbBase)
        If cmbBase.Properties.Items.Count > 0 Then
            cmbBase.SelectedIndex = 0
        End If

        LoadSeriesToGrid(dsBases)

        If dsBases.Rows.Count > 0 Then
            cmdEdit.Enabled = True
            cmdPrint.Enabled = True
            cmdDelete.Enabled = True
        Else
            cmdEdit.Enabled = False
            cmdPrint.Enabled = False
            cmdDelete.Enabled = False
        End If

        lblCurID.Text = "0"

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Removes this form from the global open-form list acikForm, which is 1-based and holds
    ''' acikFormSayisi entries. It then shows the form now on top of that list.
    ''' </summary>
    Private Sub cmdClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        ' With one form open, the count is reset to 0 and the array is re-created empty, so
        ' nothing is shown afterwards.
        If acikFormSayisi = 1 Then
            acikFormSayisi = 0
            ReDim acikForm(1)
        Else
            Dim i As Integer, sonFormIndis As Integer = 0

            ' Finds the first entry whose Tag is 200. Every later entry is shifted down one slot
            ' and the last slot is cleared. For example, with 3 forms and a match at index 2,
            ' entry 3 moves to 2, slot 3 becomes Nothing, the count drops to 2 and the array
            ' shrinks to bound 2.
            For i = 1 To acikFormSayisi
                If acikForm(i).Tag = 200 Then
                    sonFormIndis = i
                    Exit For
                End If
            Next i

            For i = sonFormIndis To acikFormSayisi
                If i < acikFormSayisi Then
                    acikForm(i) = acikForm(i + 1)
                Else
                    acikForm(acikFormSayisi) = Nothing
                End If
            Next i

            acikFormSayisi = acikFormSayisi - 1
            ReDim Preserve acikForm(acikFormSayisi)
        End If

        ' The last entry in the list becomes the active form and is shown again.
        If acikFormSayisi > 0 Then
            aktifForm = acikForm(acikFormSayisi)
            acikForm(acikFormSayisi).Show()
        End If

        Me.Close()
    End Sub

    Private Sub grSeries_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grSeries.DoubleClick
        ' A negative row handle means no data row is focused, so there is nothing to edit.
        If vvSeries.FocusedRowHandle < 0 Then Exit Sub

        If cmdEdit.Enabled Then cmdEdit_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Loads the focused grid row into the editor and switches Save to update mode.
    ''' </summary>
    Private Sub cmdEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdEdit.Click
        If vvSeries.FocusedRowHandle < 0 Then Exit Sub

        Me.Cursor = Cursors.WaitCursor

        ' If a record is already loaded and its name was changed but not saved, the user must
        ' confirm before it is replaced. Answering No leaves the editor untouched.
        If CLng(lblCurID.Text) > 0 Then
            If Trim(txtBaseName.Text) <> Trim(lblOldName.Text) Then
                Dim areYouSure

                Me.Cursor = Cursors.Default

                areYouSure = MsgBox(ChangeString(lang(40), "@", lblOldName.Text), MsgBoxStyle.Question + MsgBoxStyle.YesNo, "RennonoMatcher")
                If areYouSure = vbNo Then
                    Exit Sub
                Else
                    Me.Cursor = Cursors.WaitCursor
                End If
            End If
        End If

        ' The row's ID and trimmed name are kept in hidden labels. The old name is used later for
        ' the unsaved-change check and for the confirmation texts.
        lblCurID.Text = vvSeries.GetRowCellValue(vvSeries.FocusedRowHandle, "BaseID")
        lblOldName.Text = Trim(vvSeries.GetRowCellValue(vvSeries.FocusedRowHandle, "BaseName"))
        txtBaseName.Text = lblOldName.Text

        Dim i

        ' Selects the combo item whose Value equals the row's RelBaseID. The loop counts from 1
        ' while the items are 0-based, hence i - 1. If no item matches, the current selection
        ' stays.
        For i = 1 To cmbBase.Properties.Items.Count
            If CLng(cmbBase.Properties.Items(i - 1).Value) = CLng(vvSeries.GetRowCellValue(vvSeries.FocusedRowHandle, "RelBaseID")) Then
                cmbBase.SelectedIndex = i - 1
                Exit For
            End If
        Next i

        ' A changed Save caption marks update mode. cmdNew and a completed save restore the insert
        ' caption lang(13).
        cmdSave.Text = lang(19)
        txtBaseName.Focus()

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Clears the editor for a new entry by setting the ID to "0". The same confirm-before-discard
    ''' check as in cmdEdit runs first.
    ''' </summary>
    Private Sub cmdNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        Me.Cursor = Cursors.WaitCursor

        If CLng(lblCurID.Text) > 0 Then
            If Trim(txtBaseName.Text) <> Trim(lblOldName.Text) Then
                Dim areYouSure

                Me.Cursor = Cursors.Default

                areYouSure = MsgBox(ChangeString(lang(40), "@", lblOldName.Text), MsgBoxStyle.Question + MsgBoxStyle.YesNo, "RennonoMatcher")
                If areYouSure = vbNo Then
                    Exit Sub
                Else
                    Me.Cursor = Cursors.WaitCursor
                End If
            End If
        End If

        lblCurID.Text = "0"
        lblOldName.Text = ""
        txtBaseName.Text = ""

        cmdSave.Text = lang(13)
        txtBaseName.Focus()

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub cmdSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        ' A series needs a name and a base.
        If Len(Trim(txtBaseName.Text)) = 0 Or cmbBase.SelectedIndex < 0 Then
            MsgBox(lang(20), MsgBoxStyle.Critical, "RennonoMatcher")
            Exit Sub
        End If

        ' A positive ID means an existing record is updated. Otherwise a new one is inserted.
        If CLng(lblCurID.Text) > 0 Then
            Dim areYouSure As Object, aStr As String, curID As Integer

            Me.Cursor = Cursors.WaitCursor

            ' Rejects the save when IsSerieNameSaved returns more than 0 for the trimmed name. The
            ' current ID is passed along with the name.
            If IsSerieNameSaved(Trim(txtBaseName.Text), lblCurID.Text) > 0 Then
                Me.Cursor = Cursors.Default
                MsgBox(ChangeString(lang(41), "@", Trim(txtBaseName.Text)), MsgBoxStyle.Information, "RennonoMatcher")
                Exit Sub
            End If

            Me.Cursor = Cursors.Default

            ' The confirmation text has two placeholders, "&" for the old name and "@" for the new
            ' name, and both are filled in.
            aStr = lang(42)
            aStr = ChangeString(aStr, "&", lblOldName.Text)
            aStr = ChangeString(aStr, "@", Trim(txtBaseName.Text))
            areYouSure = MsgBox(aStr, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "RennonoMatcher")
            If areYouSure = vbNo Then
                Exit Sub
            Else
                Me.Cursor = Cursors.WaitCursor
            End If

            ' The error flag is cleared before the update and tested after it. A failure only
            ' shows a message: the grid is still reloaded and the editor is still reset.
            cmError = False

            UpdateSerieName(lblCurID.Text, Trim(txtBaseName.Text), cmbBase.Properties.Items.Item(cmbBase.SelectedIndex).Value)

            If cmError = True Then
                Me.Cursor = Cursors.Default
                MsgBox(lang(23), MsgBoxStyle.Critical, "RennonoMatcher")
            End If

            LoadSeriesToGrid(dsBases)

            If dsBases.Rows.Count > 0 Then
                cmdEdit.Enabled = True
                cmdPrint.Enabled = True
                cmdDelete.Enabled = True
            Else
                cmdEdit.Enabled = False
                cmdPrint.Enabled = False
                cmdDelete.Enabled = False
            End If

            ' The ID is read before lblCurID is reset. It is then used to focus the updated row,
            ' searching from row 0 of the reloaded grid.
            curID = CLng(lblCurID.Text)
            vvSeries.FocusedRowHandle = vvSeries.LocateByValue(0, vvSeries.Columns.Item("BaseID"), curID)

            lblCurID.Text = "0"
            txtBaseName.Text = ""

            cmdSave.Text = lang(13)
            Me.Cursor = Cursors.Default
        Else
            Dim areYouSure As Object, aStr As String, newID As Integer

            Me.Cursor = Cursors.WaitCursor

            If IsSerieNameSaved(Trim(txtBaseName.Text), lblCurID.Text) > 0 Then
                Me.Cursor = Cursors.Default
                MsgBox(ChangeString(lang(43), "@", Trim(txtBaseName.Text)), MsgBoxStyle.Information, "RennonoMatcher")
                Exit Sub
            End If
            Me.Cursor = Cursors.Default

            areYouSure = MsgBox(ChangeString(lang(44), "@", Trim(txtBaseName.Text)), MsgBoxStyle.Question + MsgBoxStyle.YesNo, "RennonoMatcher")
            If areYouSure = vbNo Then
                Exit Sub
            Else
                Me.Cursor = Cursors.WaitCursor
            End If

            cmError = False

            ' The new ID is fetched before the insert so that the same value can be used to focus
            ' the inserted row after the reload.
            newID = LoadNewSerieID()
            InsertSerie(newID, Trim(txtBaseName.Text), cmbBase.Properties.Items.Item(cmbBase.SelectedIndex).Value)

            If cmError = True Then
                Me.Cursor = Cursors.Default
                MsgBox(lang(25), MsgBoxStyle.Critical, "RennonoMatcher")
            End If

            LoadSeriesToGrid(dsBases)

            If dsBases.Rows.Count > 0 Then
                cmdEdit.Enabled = True
                cmdPrint.Enabled = True
                cmdDelete.Enabled = True
            Else
                cmdEdit.Enabled = False
                cmdPrint.Enabled = False
                cmdDelete.Enabled = False
            End If

            lblCurID.Text = "0"
            txtBaseName.Text = ""

            cmdSave.Text = lang(13)
            vvSeries.FocusedRowHandle = vvSeries.LocateByValue(0, vvSeries.Columns.Item("BaseID"), newID)

            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Only a record loaded through Edit can be deleted. With ID "0" the user just gets an
    ''' information message.
    ''' </summary>
    Private Sub cmdDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        If CLng(lblCurID.Text) = 0 Then
            MsgBox(lang(45), MsgBoxStyle.Information, "RennonoMatcher")
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor

        ' A series for which IsSerieNameUsed returns true is refused with an error message, and
        ' nothing is deleted.
        If IsSerieNameUsed(lblCurID.Text) Then
            Me.Cursor = Cursors.Default
            MsgBox(ChangeString(lang(46), "@", lblOldName.Text), MsgBoxStyle.Critical, "RennonoMatcher")
        Else
            Dim areYouSure

            Me.Cursor = Cursors.Default

            areYouSure = MsgBox(ChangeString(lang(47), "@", lblOldName.Text), MsgBoxStyle.Question + MsgBoxStyle.YesNo, "RennonoMatcher")
            If areYouSure = vbNo Then
                Exit Sub
            Else
                Me.Cursor = Cursors.WaitCursor
            End If

            ' As in save, the flag is cleared before DeleteSerie and tested after it. The grid is
            ' reloaded and the editor is reset whatever the outcome.
            cmError = False

            DeleteSerie(lblCurID.Text)

            If cmError = True Then
                Me.Cursor = Cursors.Default
                MsgBox(lang(29), MsgBoxStyle.Critical, "RennonoMatcher")
            End If

            LoadSeriesToGrid(dsBases)

            If dsBases.Rows.Count > 0 Then
                cmdEdit.Enabled = True
                cmdPrint.Enabled = True
                cmdDelete.Enabled = True
            Else
                cmdEdit.Enabled = False
                cmdPrint.Enabled = False
                cmdDelete.Enabled = False
            End If

            lblCurID.Text = "0"
            txtBaseName.Text = ""

            cmdSave.Text = lang(13)
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Builds a ribbon print preview of the series grid: A4 portrait, 59 on every margin, and a
    ''' maximized preview window that has no taskbar entry.
    ''' </summary>
    Sub PrintSerieList()
        Me.Cursor = Cursors.WaitCursor

        ' Any step that throws is skipped silently, so a failing preview never raises an error to
        ' the caller.
        On Error Resume Next

        Dim composLink As DevExpress.XtraPrintingLinks.CompositeLink  ' New link for all reports.
        composLink = New DevExpress.XtraPrintingLinks.CompositeLink(New DevExpress.XtraPrinting.PrintingSystem)

        composLink.PaperKind = System.Drawing.Printing.PaperKind.A4
        composLink.Margins.Top = 59
        composLink.Margins.Bottom = 59
        composLink.Margins.Left = 59
        composLink.Margins.Right = 59
        composLink.Landscape = False
        composLink.PrintingSystem.PreviewRibbonFormEx.ShowInTaskbar = False
        composLink.PrintingSystem.PreviewRibbonFormEx.MinimizeBox = False
        composLink.PrintingSystem.PreviewRibbonFormEx.WindowState = FormWindowState.Maximized
        composLink.PrintingSystem.PreviewRibbonFormEx.Text = Me.Text + lang(39) + " - " + lang(30)
        AddHandler composLink.CreateMarginalHeaderArea, AddressOf composLink_CreateMarginalHeaderArea

        Dim rep As PrintableComponentLink

        ' The grid is the only component added to the composite link, so the printout is the grid
        ' as currently shown.
        rep = New PrintableComponentLink
        rep.Component = grSeries
        composLink.Links.Add(rep)

        Dim pageHeader As New DevExpress.XtraPrinting.PageHeaderArea()
        ' Header and footer contents are left, center and right cells. The header has only a
        ' centered title. The footer shows date, time and the application's major.minor.revision
        ' on the left, fixed text in the center, and a page-of-total label on the right.
        pageHeader.Content.AddRange(New String() {"", lang(39), ""})
        Dim pageFooter As New DevExpress.XtraPrinting.PageFooterArea
        pageFooter.Content.AddRange(New String() {DevExpress.XtraPrinting.Localization.PreviewLocalizer.GetString(DevExpress.XtraPrinting.Localization.PreviewStringId.PageInfo_PageDate) + DevExpress.XtraPrinting.Localization.PreviewLocalizer.GetString(DevExpress.XtraPrinting.Localization.PreviewStringId.PageInfo_PageTime) + " / " + String.Format("RennonoMatcher v.{0}.{1:0}.{2:0} by Lorrovan", My.Application.Info.Version.Major, My.Application.Info.Version.Minor, My.Application.Info.Version.Revision), "Rennono", lang(31) + ":" + DevExpress.XtraPrinting.Localization.PreviewLocalizer.GetString(DevExpress.XtraPrinting.Localization.PreviewStringId.PageInfo_PageNumberOfTotal)})
        composLink.PageHeaderFooter = New DevExpress.XtraPrinting.PageHeaderFooter(pageHeader, pageFooter)

        'Setting font for header and footer
        Dim pageHF As DevExpress.XtraPrinting.PageHeaderFooter = TryCast(composLink.PageHeaderFooter, DevExpress.XtraPrinting.PageHeaderFooter)
        Dim headerFont As New Font("Tahoma", 12, FontStyle.Bold)
        Dim footerFont As New Font("Tahoma", 7, FontStyle.Regular)
        pageHF.Header.Font = headerFont
        pageHF.Footer.Font = footerFont
        'aligning content in the center
        pageHF.Header.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Center

        ' The document must be created before the preview's ribbon can be changed. Once it exists,
        ' the first group of the first ribbon page is hidden and the dialog is shown.
        composLink.CreateDocument()
        composLink.PrintingSystem.PreviewRibbonFormEx.RibbonControl.Pages(0).Groups(0).Visible = False
        composLink.ShowRibbonPreviewDialog(DevExpress.LookAndFeel.UserLookAndFeel.[Default])
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Me.Cursor = Cursors.WaitCursor
        PrintSerieList()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub cmbBase_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbBase.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Column captions are refreshed whenever Label1's text changes, which happens during form
    ''' load.
    ''' </summary>
    Private Sub Label1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1.TextChanged
        colBaseName.Caption = lang(37)
        colRelBaseName.Caption = lang(38)
    End Sub
End Class
