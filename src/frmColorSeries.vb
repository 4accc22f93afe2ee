' Maintains a grid of color series and lets the user add, rename, delete and print them. lblCurID
' holds the ID of the series being edited, with "0" meaning a new entry, and lblOldName holds its
' name before editing; every handler reads these to choose between insert and update and to warn
' about unsaved changes. Each data-changing handler validates, asks for confirmation, calls a
' database routine, checks the shared cmError flag, then reloads dsBases through
' LoadColorSeriesToGrid and enables Edit, Print and Delete only when rows exist. Closing removes
' this form from the shared acikForm list and shows the previous form.
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrinting.Localization
Imports DevExpress.XtraPrintingLinks
Public Class frmColorSeries

    ''' <summary>
    ''' Localizes captions, fills the grid and resets lblCurID to "0", so the form always opens in
    ''' new-entry mode with buttons matching the row count.
    ''' </summary>
    Private Sub frmColorSeries_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        Me.Left = 0
        Me.Top = 0

        cmdNew.Text = lang(10)
        cmdEdit.Text = lang(11)
        cmdSave.Text = lang(13)
        cmdPrint.Text = lang(14)
        cmdClose.Text = lang(15)
        cmdDelete.Text = lang(16)

        Label2.Text = lang(33)
        ' Setting this text raises Label1_TextChanged, which also sets the grid column caption.
        Label1.Text = lang(34) & " :"
        LoadColorSeriesToGrid(dsBases)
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
    ''' Removes this form from the 1-based acikForm list and then shows whichever form is now last.
    ''' Example: with three forms open and this one at position 2, entry 3 moves to slot 2, slot 3
    ''' is set to Nothing, the count drops to 2 and the array is shrunk with ReDim Preserve.
    ''' </summary>
    Private Sub cmdClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Dim pozisyon As Integer
        ' With only one form open, the list is reset rather than searched.
        If acikFormSayisi = 1 Then
            acikFormSayisi = 0
            ReDim acikForm(1)
        Else
            pozisyon = 0
            For counter = 1 To acikFormSayisi
                ' This form is found by its Tag value, so the Tag must match the one used when the
                ' form was registered.
                If acikForm(counter).Tag = 300 Then
                    pozisyon = counter
                    Exit For
                End If
            Next

            For counter = pozisyon To acikFormSayisi
                If counter < acikFormSayisi Then
                    acikForm(counter) = acikForm(counter + 1)
                Else
                    acikForm(acikFormSayisi) = Nothing
                End If
            Next
            acikFormSayisi = acikFormSayisi - 1
            ReDim Preserve acikForm(acikFormSayisi)
        End If
        If acikFormSayisi > 0 Then
            aktifForm = acikForm(acikFormSayisi)
            acikForm(acikFormSayisi).Show()
        End If
        Me.Close()
    End Sub

    Private Sub grSeries_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grSeries.DoubleClick
        ' A negative handle means no data row is focused, so there is nothing to edit.
        If vvSeries.FocusedRowHandle < 0 Then Exit Sub
        If cmdEdit.Enabled = True Then cmdEdit_Click(sender, e)
    End Sub

    Private Sub cmdEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdEdit.Click
        If vvSeries.FocusedRowHandle < 0 Then Exit Sub
        Dim cevap As Object
        Me.Cursor = Cursors.WaitCursor
        ' Only an existing record (ID above 0) whose trimmed text differs from its original name
        ' counts as unsaved; answering No keeps that edit in place.
        If CLng(lblCurID.Text) > 0 Then
            If Trim(txtBaseName.Text) <> Trim(lblOldName.Text) Then
                Me.Cursor = Cursors.Default
                cevap = MsgBox(ChangeString(lang(48), "@", lblOldName.Text), MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "RennonoMatcher")
                If cevap = MsgBoxResult.No Then Exit Sub
                Me.Cursor = Cursors.WaitCursor
            End If
        End If
        ' Loads the focused row into the edit fields, and the Save caption switches to lang(19) to
        ' show update mode.
        lblCurID.Text = vvSeries.GetRowCellValue(vvSeries.FocusedRowHandle, "BaseID")
        lblOldName.Text = Trim(vvSeries.GetRowCellValue(vvSeries.FocusedRowHandle, "BaseName"))
        txtBaseName.Text = lblOldName.Text
        cmdSave.Text = lang(19)
        txtBaseName.Focus()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub cmdNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        Dim cevap As Object
        Me.Cursor = Cursors.WaitCursor
        If CLng(lblCurID.Text) > 0 Then
            If Trim(txtBaseName.Text) <> Trim(lblOldName.Text) Then
                Me.Cursor = Cursors.Default
                cevap = MsgBox(ChangeString(lang(48), "@", lblOldName.Text), MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "RennonoMatcher")
                If cevap = MsgBoxResult.No Then Exit Sub
                Me.Cursor = Cursors.WaitCursor
            End If
        End If
        ' Puts the form back into new-entry mode, with ID "0" and empty names.
        lblCurID.Text = "0"
        lblOldName.Text = ""
        txtBaseName.Text = ""
        cmdSave.Text = lang(13)
        txtBaseName.Focus()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub cmdSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        ' A blank or whitespace-only name is rejected before any database work.
        If Len(Trim(txtBaseName.Text)) = 0 Then
            MsgBox(lang(20), MsgBoxStyle.Critical, "RennonoMatcher")
            Exit Sub
        End If
        Dim cevap As Object
        ' A positive ID means renaming an existing series; otherwise a new one is inserted.
        If CLng(lblCurID.Text) > 0 Then
            Me.Cursor = Cursors.WaitCursor
            ' A positive result is treated as a duplicate name and stops the save; the current ID
            ' is passed along with the name.
            If IsColorSerieNameSaved(Trim(txtBaseName.Text), CLng(lblCurID.Text)) > 0 Then
                Me.Cursor = Cursors.Default
                cevap = MsgBox(ChangeString(lang(49), "@", Trim(txtBaseName.Text)), MsgBoxStyle.Information, "RennonoMatcher")
                Exit Sub
            End If
            Me.Cursor = Cursors.Default
            Dim Str As String
            ' In the lang(50) template, "&" is replaced by the old name and "@" by the new one.
            Str = lang(50)
            Str = ChangeString(Str, "&", lblOldName.Text)
            Str = ChangeString(Str, "@", Trim(txtBaseName.Text))
            cevap = MsgBox(Str, MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "RennonoMatcher")
            If cevap = MsgBoxResult.No Then
                Exit Sub
            End If
            Me.Cursor = Cursors.WaitCursor
            ' cmError is shared and set by the database routine on failure, so it is cleared first
            ' to report only this call's failure.
            cmError = False
            UpdateColorSerieName(CLng(lblCurID.Text), Trim(txtBaseName.Text))
            If cmError Then
                Me.Cursor = Cursors.Default
                cevap = MsgBox(lang(23), MsgBoxStyle.Critical, "RennonoMatcher")
            End If
            ' The grid is reloaded even after an error, so it shows what the database actually
            ' holds.
            LoadColorSeriesToGrid(dsBases)
            If dsBases.Rows.Count > 0 Then
                cmdEdit.Enabled = True
                cmdPrint.Enabled = True
                cmdDelete.Enabled = True
            Else
                cmdEdit.Enabled = False
                cmdPrint.Enabled = False
                cmdDelete.Enabled = False
            End If
            ' The ID is read before lblCurID is reset so the renamed row can be found by BaseID,
            ' searching from row 0, and focused again.
            Dim RecNo As Integer = CLng(lblCurID.Text)
            vvSeries.FocusedRowHandle = vvSeries.LocateByValue(0, vvSeries.Columns("BaseID"), RecNo)
            lblCurID.Text = "0"
            txtBaseName.Text = ""
            cmdSave.Text = lang(13)
            Me.Cursor = Cursors.Default
        Else
            Me.Cursor = Cursors.WaitCursor
            If IsColorSerieNameSaved(Trim(txtBaseName.Text), CLng(lblCurID.Text)) > 0 Then
                Me.Cursor = Cursors.Default
                cevap = MsgBox(ChangeString(lang(49), "@", Trim(txtBaseName.Text)), MsgBoxStyle.Information, "RennonoMatcher")
                Exit Sub
            End If
            Me.Cursor = Cursors.Default
            cevap = MsgBox(ChangeString(lang(51), "@", Trim(txtBaseName.Text)), MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "RennonoMatcher")
            If cevap = MsgBoxResult.No Then
                Exit Sub
            End If
            Me.Cursor = Cursors.WaitCursor
            cmError = False
            ' The new ID is fetched before the insert and kept so the inserted row can be focused
            ' after the reload.
            Dim newID As Integer = LoadNewColorSerieID()
            InsertColorSerie(newID, Trim(txtBaseName.Text))
            If cmError Then
                Me.Cursor = Cursors.Default
                cevap = MsgBox(lang(25), MsgBoxStyle.Critical, "RennonoMatcher")
            End If
            LoadColorSeriesToGrid(dsBases)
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
            vvSeries.FocusedRowHandle = vvSeries.LocateByValue(0, vvSeries.Columns("BaseID"), newID)
            Me.Cursor = Cursors.Default
        End If
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Dim cevap As Object
        ' Delete acts on the record loaded through Edit, not on the focused grid row; an ID of 0
        ' means nothing has been loaded.
        If CLng(lblCurID.Text) = 0 Then
            MsgBox(lang(52), MsgBoxStyle.Information, "RennonoMatcher")
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        ' A series reported as used is not deleted.
        If IsColorSerieNameUsed(CLng(lblCurID.Text)) Then
            Me.Cursor = Cursors.Default
            cevap = MsgBox(ChangeString(lang(53), "@", lblOldName.Text), MsgBoxStyle.Critical, "RennonoMatcher")
            Exit Sub
        End If
        Me.Cursor = Cursors.Default
        cevap = MsgBox(ChangeString(lang(54), "@", lblOldName.Text), MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "RennonoMatcher")
        If cevap = MsgBoxResult.No Then
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        cmError = False
        DeleteColorSerie(CLng(lblCurID.Text))
        If cmError Then
            Me.Cursor = Cursors.Default
            cevap = MsgBox(lang(29), MsgBoxStyle.Critical, "RennonoMatcher")
        End If
        LoadColorSeriesToGrid(dsBases)
        If dsBases.Rows.Count > 0 Then
            cmdEdit.Enabled = True
            cmdPrint.Enabled = True
            cmdDelete.Enabled = True
        Else
            cmdEdit.Enabled = False
            cmdPrint.Enabled = False
            cmdDelete.Enabled = False
        End If
        ' Returns to new-entry mode; lblOldName is left unchanged here.
        lblCurID.Text = "0"
        txtBaseName.Text = ""
        cmdSave.Text = lang(13)
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Builds a composite print link around the grid and shows it in a ribbon preview window.
    ''' </summary>
    Public Sub PrintColorSerieList()
        Me.Cursor = Cursors.WaitCursor
        ' From here on, a failing statement is skipped and execution continues, so the cursor is
        ' still restored at the end.
        On Error Resume Next
        Dim composLink As CompositeLink = New CompositeLink(New PrintingSystem())

        composLink.PaperKind = System.Drawing.Printing.PaperKind.A4
        composLink.Margins.Top = 59
        composLink.Margins.Bottom = 59
        composLink.Margins.Left = 59
        composLink.Margins.Right = 59
        composLink.Landscape = False

        composLink.PrintingSystem.PreviewRibbonFormEx.ShowInTaskbar = False
        composLink.PrintingSystem.PreviewRibbonFormEx.MinimizeBox = False
        composLink.PrintingSystem.PreviewRibbonFormEx.WindowState = FormWindowState.Maximized
        composLink.PrintingSystem.PreviewRibbonFormEx.Text = Me.Text & lang(33) & " - " & lang(30)

        ' The marginal header area is drawn by a shared handler in mdProcedures.
        AddHandler composLink.CreateMarginalHeaderArea, AddressOf mdProcedures.composLink_CreateMarginalHeaderArea

        Dim printableLink As New PrintableComponentLink()
        ' The grid control itself is the printed component, so the output follows the grid's
        ' current layout and rows.
        printableLink.Component = grSeries
        composLink.Links.Add(printableLink)

        Dim header As New DevExpress.XtraPrinting.PageHeaderArea()
        ' The three strings fill the left, center and right header cells, with the title centered.
        header.Content.AddRange(New String() {"", lang(33), ""})

        Dim footer As New DevExpress.XtraPrinting.PageFooterArea()
        ' The PreviewLocalizer strings are page-info placeholders that the printing system
        ' replaces with date, time and "page x of y". The version shows Major.Minor.Revision.
        footer.Content.AddRange(New String() {PreviewLocalizer.GetString(PreviewStringId.PageInfo_PageDate) & PreviewLocalizer.GetString(PreviewStringId.PageInfo_PageTime) & " / " & String.Format("RennonoMatcher v.{0}.{1:0}.{2:0} by Lorrovan", My.Application.Info.Version.Major, My.Application.Info.Version.Minor, My.Application.Info.Version.Revision), _
             "Rennono", lang(31) & ":" & PreviewLocalizer.GetString(PreviewStringId.PageInfo_PageNumberOfTotal)})

        composLink.PageHeaderFooter = New DevExpress.XtraPrinting.PageHeaderFooter(header, footer)

        Dim pageHdrFtr As DevExpress.XtraPrinting.PageHeaderFooter = composLink.PageHeaderFooter
        Dim fntHdr = New System.Drawing.Font("Tahoma", 12, FontStyle.Bold)
        Dim fntFtr = New System.Drawing.Font("Tahoma", 7, FontStyle.Regular)

        pageHdrFtr.Header.Font = fntHdr
        pageHdrFtr.Footer.Font = fntFtr
        pageHdrFtr.Header.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Center

        ' The document is created first, then the first group of the first ribbon page is hidden
        ' before the preview opens.
        composLink.CreateDocument()
        composLink.PrintingSystem.PreviewRibbonFormEx.RibbonControl.Pages(0).Groups(0).Visible = False
        composLink.ShowRibbonPreviewDialog(DevExpress.LookAndFeel.UserLookAndFeel.Default)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Me.Cursor = Cursors.WaitCursor
        ' PrintColorSerieList also sets and restores the cursor itself.
        PrintColorSerieList()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Label1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1.TextChanged
        ' Runs whenever Label1's text changes, which happens during Load, so the column caption is
        ' localized along with the labels.
        colBaseName.Caption = lang(35)
    End Sub

End Class
