''' <summary>
''' Maintains a list of components (code, name, density) in a grid bound to dsBases and provides
''' new, edit, save, delete, print and close actions for it. Three labels carry the editing state
''' between handlers. lblCurID holds the ID of the record being edited, and "0" means new-record
''' mode. lblOldCode and lblOldName hold the values the record had when editing began, and the
''' unsaved-change prompts compare against them. A save or delete writes through the shared
''' routines, checks cmError afterwards, and then reloads dsBases. The reload resets the buttons,
''' clears the inputs and returns the form to new-record mode.
''' </summary>
Public Class frmComponents
    Private Sub frmComponents_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Places the form at the screen's top-left corner. Setting Label3.Text below also triggers
        ' Label3_TextChanged, which captions the grid columns.
        Cursor = Cursors.WaitCursor
        Me.Left = 0
        Me.Top = 0
        '+++++ Formu dili yükle
        cmdNew.Text = lang(10)
        cmdEdit.Text = lang(11)
        cmdSave.Text = lang(13)
        cmdPrint.Text = lang(14)
        cmdClose.Text = lang(15)
        cmdDelete.Text = lang(16)
        Label3.Text = lang(55) & " :"
        Label1.Text = lang(56) & " :"
        Label4.Text = lang(57) & " :"
        Label2.Text = lang(58)
        '+++++ Formu dili yükle
        LoadComponentsToGrid(dsBases)
        If dsBases.Rows.Count > 0 Then
            cmdEdit.Enabled = True
            cmdPrint.Enabled = True
            cmdDelete.Enabled = True
        Else
            cmdEdit.Enabled = False
            cmdPrint.Enabled = False
            cmdDelete.Enabled = False
        End If
        ' The form starts in new-record mode, so the first save inserts rather than updates.
        lblCurID.Text = "0"
        Cursor = Cursors.Default
    End Sub
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Dim formSirasi As Integer
        ' acikForm is used as a 1-based list holding acikFormSayisi entries. When this is the only
        ' entry, the list is simply reset.
        If acikFormSayisi = 1 Then
            acikFormSayisi = 0
            ReDim acikForm(1)
        Else
            '+++++ Bulunduğu formu kapat, dizi yeniden yapılanacak
            formSirasi = 0
            ' Finds the entry whose Tag is 400, then shifts every later entry down one slot and
            ' blanks the last. For example, with 3 entries and a match at 2, acikForm(2) takes
            ' acikForm(3), acikForm(3) becomes Nothing, and the count drops to 2.
            For I As Integer = 1 To acikFormSayisi
                If acikForm(I).Tag = 400 Then
                    formSirasi = I
                    Exit For
                End If
            Next
            For J As Integer = formSirasi To acikFormSayisi
                If J < acikFormSayisi Then
                    acikForm(J) = acikForm(J + 1)
                Else
                    acikForm(acikFormSayisi) = Nothing
                End If
            Next
            acikFormSayisi = acikFormSayisi - 1
            ReDim Preserve acikForm(acikFormSayisi)
            '+++++ Bulunduğu formu kapat, dizi yeniden yapılanacak
        End If
        ' The entry now at the end of the list becomes aktifForm and is shown before this form
        ' closes.
        If acikFormSayisi > 0 Then
            aktifForm = acikForm(acikFormSayisi)
            acikForm(acikFormSayisi).Show()
        End If
        Me.Close()
    End Sub
    Private Sub grSeries_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grSeries.DoubleClick
        ' A double-click only opens a row for editing when a real data row is focused and editing
        ' is currently allowed.
        If vvSeries.FocusedRowHandle < 0 Then Exit Sub
        If cmdEdit.Enabled Then cmdEdit_Click(sender, e)
    End Sub
    Private Sub cmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEdit.Click
        If vvSeries.FocusedRowHandle < 0 Then Exit Sub
        Dim msg As String
        Dim cevap
        Cursor = Cursors.WaitCursor
        ' The unsaved-change prompt applies only while an existing record is loaded. It compares
        ' only code and name, so a density-only change is not prompted. Its text comes from
        ' lang(61), with "&" replaced by the old code and "@" by the old name. Answering No keeps
        ' the current edit.
        If CLng(lblCurID.Text) > 0 Then
            If Trim(txtBaseName.Text) <> Trim(lblOldName.Text) Or Trim(txtCode.Text) <> Trim(lblOldCode.Text) Then
                Cursor = Cursors.Default
                msg = lang(61)
                msg = ChangeString(msg, "&", lblOldCode.Text)
                msg = ChangeString(msg, "@", lblOldName.Text)
                cevap = MsgBox(msg, vbYesNo + vbQuestion, "RennonoMatcher")
                If cevap = MsgBoxResult.No Then
                    Exit Sub
                Else
                    Cursor = Cursors.WaitCursor
                End If
            End If
        End If
        ' Loads the focused row into the editing state. The trimmed old values are copied into the
        ' text boxes, so an untouched record compares equal on the next dirty check.
        lblCurID.Text = vvSeries.GetRowCellValue(vvSeries.FocusedRowHandle, "BaseID")

        lblOldName.Text = Trim(vvSeries.GetRowCellValue(vvSeries.FocusedRowHandle, "BaseName"))
        lblOldCode.Text = Trim(vvSeries.GetRowCellValue(vvSeries.FocusedRowHandle, "BaseCode"))
        If vvSeries.GetRowCellValue(vvSeries.FocusedRowHandle, "BaseDensity") IsNot DBNull.Value Then
            lblOldDensity.Text = Trim(vvSeries.GetRowCellValue(vvSeries.FocusedRowHandle, "BaseDensity"))
        Else
            ' A null density shows as 0. Save rejects a density of 0, so the user must enter one
            ' before saving.
            lblOldDensity.Text = 0
        End If
        txtBaseName.Text = lblOldName.Text
        txtCode.Text = lblOldCode.Text
        txtDensity.Text = lblOldDensity.Text
        ' The save button caption switches to the lang(19) text while an existing record is
        ' loaded. New, save and delete restore the lang(13) caption.
        cmdSave.Text = lang(19)
        txtCode.Focus()
        Cursor = Cursors.Default
    End Sub
    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        Cursor = Cursors.WaitCursor
        Dim msg As String
        Dim cevap
        ' Uses the same unsaved-change prompt as cmdEdit_Click before discarding the loaded
        ' record.
        If CLng(lblCurID.Text) > 0 Then
            If Trim(txtBaseName.Text) <> Trim(lblOldName.Text) Or Trim(txtCode.Text) <> Trim(lblOldCode.Text) Then
                Cursor = Cursors.Default
                msg = lang(61)
                msg = ChangeString(msg, "&", lblOldCode.Text)
                msg = ChangeString(msg, "@", lblOldName.Text)
                cevap = MsgBox(msg, vbYesNo + vbQuestion, "RennonoMatcher")
                If cevap = MsgBoxResult.No Then
                    Exit Sub
                Else
                    Cursor = Cursors.WaitCursor
                End If
            End If
        End If
        ' Clears the editing state and all inputs, so the next save inserts a new record.
        lblCurID.Text = "0"
        lblOldName.Text = ""
        lblOldCode.Text = ""
        lblOldDensity.Text = ""
        txtBaseName.Text = ""
        txtCode.Text = ""
        txtDensity.Text = ""
        cmdSave.Text = lang(13)
        txtCode.Focus()
        Cursor = Cursors.Default
    End Sub
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim msg As String
        Dim cevap
        '+++++ Kod boş olamaz
        If Len(Trim(txtCode.Text)) = 0 Then
            MsgBox(lang(20), MsgBoxStyle.Critical, "RennonoMatcher")
            Exit Sub
        End If
        '+++++ Ad boş olamaz
        If Len(Trim(txtBaseName.Text)) = 0 Then
            MsgBox(lang(62), MsgBoxStyle.Critical, "RennonoMatcher")
            Exit Sub
        End If
        If ChangeCommaToSystem(Trim(txtDensity.Text)) = 0 Then
            MsgBox(lang(63), MsgBoxStyle.Critical, "RennonoMatcher")
            Exit Sub
        End If
        ' A nonzero lblCurID selects the update path. Otherwise a new record is inserted.
        If CLng(lblCurID.Text) > 0 Then
            Cursor = Cursors.WaitCursor
            '+++++ Aynı kod farklı kayıtla kayıtlı olamaz
            If IsComponentCodeSaved(Trim(txtCode.Text), lblCurID.Text) > 0 Then
                Cursor = Cursors.Default
                MsgBox(ChangeString(lang(64), "@", Trim(txtCode.Text)), MsgBoxStyle.Information, "RennonoMatcher")
                Exit Sub
            End If
            Cursor = Cursors.Default
            '+++++ Kayıt varsa düzelt
            msg = lang(65)
            msg = ChangeString(msg, "&", lblOldCode.Text)
            msg = ChangeString(msg, "@", lblOldName.Text)
            msg = ChangeString(msg, "€", Trim(txtCode.Text))
            msg = ChangeString(msg, "$", Trim(txtBaseName.Text))
            cevap = MsgBox(msg, vbYesNo + vbQuestion, "RennonoMatcher")
            If cevap = MsgBoxResult.No Then
                Exit Sub
            End If
            Cursor = Cursors.WaitCursor
            ' cmError is cleared before the write so that only a failure raised by this call
            ' triggers the message.
            cmError = False
            UpdateComponent(lblCurID.Text, Trim(txtCode.Text), Trim(txtBaseName.Text), ChangeComma(txtDensity.Text))
            If cmError Then
                Cursor = Cursors.Default
                'Su an aktif olan form id mutlaka cmError = True iken dolmuş olacaktır.
                MsgBox(lang(23), MsgBoxStyle.YesNo + MsgBoxStyle.Question, "RennonoMatcher")
            End If
            ' Reloading dsBases can add or remove the last row, so the button states are
            ' recomputed afterwards.
            LoadComponentsToGrid(dsBases)
            '+++++ Kayıt varsa butunlayı enable veya disable yap
            If dsBases.Rows.Count > 0 Then
                cmdEdit.Enabled = True
                cmdPrint.Enabled = True
                cmdDelete.Enabled = True
            Else
                cmdEdit.Enabled = False
                cmdPrint.Enabled = False
                cmdDelete.Enabled = False
            End If
            '+++++ Kayıt varsa butunlayı enable veya disable yap
            Dim curID As Integer = CLng(lblCurID.Text)
            vvSeries.FocusedRowHandle = vvSeries.LocateByValue(0, vvSeries.Columns.Item("BaseID"), curID)
            lblCurID.Text = "0"
            txtCode.Text = ""
            txtDensity.Text = ""
            txtBaseName.Text = ""
            cmdSave.Text = lang(13)
            Cursor = Cursors.Default
            '+++++ Kayıt varsa düzelt
            ' +++++ Yeni kayıt
        Else
            Dim msg2 As String
            Dim cevap2
            ' newID is kept in a local variable because it is needed after the inputs are cleared,
            ' to focus the inserted row.
            Dim newID As Integer
            Cursor = Cursors.WaitCursor
            '+++++ Aynı kod farklı kayıtla kayıtlı olamaz
            If IsComponentCodeSaved(Trim(txtCode.Text), lblCurID.Text) > 0 Then
                Cursor = Cursors.Default
                MsgBox(ChangeString(lang(64), "@", Trim(txtCode.Text)), MsgBoxStyle.Information, "RennonoMatcher")
                Exit Sub
            End If
            Cursor = Cursors.Default
            msg2 = lang(66)
            msg2 = ChangeString(msg2, "&", Trim(txtCode.Text))
            msg2 = ChangeString(msg2, "@", Trim(txtBaseName.Text))
            cevap2 = MsgBox(msg2, vbYesNo + vbQuestion, "RennonoMatcher")
            If cevap2 = MsgBoxResult.No Then
                Exit Sub
            End If
            Cursor = Cursors.WaitCursor
            cmError = False
            ' The ID is obtained before the insert and passed into it, so the same value can be
            ' located in the reloaded grid afterwards.
            newID = LoadNewComponentID()
            InsertComponent(newID, Trim(txtCode.Text), Trim(txtBaseName.Text), ChangeComma(txtDensity.Text))
            If cmError Then
                Cursor = Cursors.Default
                'Su an aktif olan form id mutlaka cmError = True iken dolmuş olacaktır.
                MsgBox(lang(25), MsgBoxStyle.YesNo + MsgBoxStyle.Question, "RennonoMatcher")
            End If
            LoadComponentsToGrid(dsBases)
            '+++++ Kayıt varsa butunlayı enable veya disable yap
            If dsBases.Rows.Count > 0 Then
                cmdEdit.Enabled = True
                cmdPrint.Enabled = True
                cmdDelete.Enabled = True
            Else
                cmdEdit.Enabled = False
                cmdPrint.Enabled = False
                cmdDelete.Enabled = False
            End If
            '+++++ Kayıt varsa butunlayı enable veya disable yap
            lblCurID.Text = "0"
            txtCode.Text = ""
            txtDensity.Text = ""
            txtBaseName.Text = ""
            cmdSave.Text = lang(13)
            vvSeries.FocusedRowHandle = vvSeries.LocateByValue(0, vvSeries.Columns.Item("BaseID"), newID)
            Cursor = Cursors.Default
        End If
    End Sub
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Dim msg As String
        Dim cevap
        '+++++ Kayıt seçili mi ?
        If CLng(lblCurID.Text) = 0 Then
            MsgBox(lang(67), MsgBoxStyle.Information, "RennonoMatcher")
            Exit Sub
        End If
        Cursor = Cursors.WaitCursor
        '+++++ Kayıt kullanımda mı ?
        If IsComponentUsed(lblCurID.Text) Then
            Cursor = Cursors.Default
            msg = lang(68)
            msg = ChangeString(msg, "&", Trim(lblOldCode.Text))
            msg = ChangeString(msg, "@", Trim(lblOldName.Text))
            MsgBox(msg, MsgBoxStyle.Critical, "RennonoMatcher")
            Exit Sub
        End If
        Cursor = Cursors.Default
        '+++++ Kayıt kullanımda mı ?
        '+++++ Kayıt silinsin mi ?
        msg = lang(69)
        msg = ChangeString(msg, "&", Trim(lblOldCode.Text))
        msg = ChangeString(msg, "@", Trim(lblOldName.Text))
        cevap = MsgBox(msg, vbYesNo + vbQuestion, "RennonoMatcher")
        If cevap = MsgBoxResult.No Then
            Exit Sub
        End If
        Cursor = Cursors.WaitCursor
        cmError = False
        ' Deletes by the loaded ID, then reloads the grid, recomputes the buttons and returns to
        ' new-record mode.
        DeleteComponent(lblCurID.Text)
        If cmError Then
            Cursor = Cursors.Default
            'Su an aktif olan form id mutlaka cmError = True iken dolmuş olacaktır.
            MsgBox(lang(29), MsgBoxStyle.YesNo + MsgBoxStyle.Question, "RennonoMatcher")
        End If
        LoadComponentsToGrid(dsBases)
        '+++++ Kayıt varsa butunlayı enable veya disable yap
        If dsBases.Rows.Count > 0 Then
            cmdEdit.Enabled = True
            cmdPrint.Enabled = True
            cmdDelete.Enabled = True
        Else
            cmdEdit.Enabled = False
            cmdPrint.Enabled = False
            cmdDelete.Enabled = False
        End If
        '+++++ Kayıt varsa butunlayı enable veya disable yap
        lblCurID.Text = "0"
        txtCode.Text = ""
        txtBaseName.Text = ""
        txtDensity.Text = ""
        cmdSave.Text = lang(13)
        Cursor = Cursors.Default
    End Sub
    Sub PrintComponents()
        Cursor = Cursors.WaitCursor
        ' On Error Resume Next makes any failing step below continue silently, so the cursor is
        ' still reset at the end.
        On Error Resume Next
        '=== yeni bir link nesnesi oluştur
        Dim composLink As DevExpress.XtraPrintingLinks.CompositeLink
        ' Builds an A4 portrait report with equal margins of 50 + 9 on every side. The grid is
        ' added to a composite link, and the result opens in a maximized ribbon preview.
        composLink = New DevExpress.XtraPrintingLinks.CompositeLink(New DevExpress.XtraPrinting.PrintingSystem())
        '=== Sayfa bilgilerini set et
        With composLink
            .PaperKind = System.Drawing.Printing.PaperKind.A4
            .Margins.Top = 50 + 9
            .Margins.Bottom = 50 + 9
            .Margins.Left = 50 + 9
            .Margins.Right = 50 + 9
            .Landscape = False
        End With
        composLink.PrintingSystem.PreviewRibbonFormEx.ShowInTaskbar = False
        composLink.PrintingSystem.PreviewRibbonFormEx.MinimizeBox = False
        composLink.PrintingSystem.PreviewRibbonFormEx.WindowState = FormWindowState.Maximized
        ' The preview window title joins the form caption with the lang(70) and lang(30) texts.
        composLink.PrintingSystem.PreviewRibbonFormEx.Text = Me.Text & lang(70) & " - " & lang(30)
        ' Document i olustur
        AddHandler composLink.CreateMarginalHeaderArea, AddressOf mdProcedures.composLink_CreateMarginalHeaderArea
        ' grid i basilabilir link e ekle
        Dim printableLink As New DevExpress.XtraPrinting.PrintableComponentLink()
        printableLink.Component = grSeries
        composLink.Links.Add(printableLink)
        Dim pageHeader As DevExpress.XtraPrinting.PageHeaderArea
        pageHeader = New DevExpress.XtraPrinting.PageHeaderArea()
        ' The header has three cells, left, center and right, and only the center one holds the
        ' title.
        pageHeader.Content.AddRange(New String() {"", lang(70), ""})
        Dim pageFooter As DevExpress.XtraPrinting.PageFooterArea
        pageFooter = New DevExpress.XtraPrinting.PageFooterArea()
        ' The footer's left cell combines the "page X of Y" text with a string built from the
        ' application's major, minor and revision version numbers. The center cell holds fixed
        ' text. The right cell holds the printing date, labelled with lang(31).
        pageFooter.Content.AddRange(New String() {DevExpress.XtraPrinting.Localization.PreviewLocalizer.GetString(DevExpress.XtraPrinting.Localization.PreviewStringId.PageInfo_PageXOfY) & DevExpress.XtraPrinting.Localization.PreviewLocalizer.GetString(DevExpress.XtraPrinting.Localization.PreviewStringId.PageInfo_PageExpression) & " / " & String.Format("RennonoMatcher v.{0}.{1:0}.{2:0} by Lorrovan", My.Application.Info.Version.Major, My.Application.Info.Version.Minor, My.Application.Info.Version.Revision), "Rennono", lang(31) & ":" & DevExpress.XtraPrinting.Localization.PreviewLocalizer.GetString(DevExpress.XtraPrinting.Localization.PreviewStringId.RibbonPreview_Pages_PrintingDate)})
        composLink.PageHeaderFooter = New DevExpress.XtraPrinting.PageHeaderFooter(pageHeader, pageFooter)
        ' Baslik ve altbilgi fontlarini set etmek için PHF objesine ulaş
        Dim phf As DevExpress.XtraPrinting.PageHeaderFooter = TryCast(composLink.PageHeaderFooter, DevExpress.XtraPrinting.PageHeaderFooter)
        Dim hdrFont As New Font("Tahoma", 12, FontStyle.Bold)
        Dim ftrFont As New Font("Tahoma", 7, FontStyle.Regular)
        phf.Header.Font = hdrFont
        phf.Footer.Font = ftrFont
        ' Baslik ve altbilgide streachi engelle
        phf.Header.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Far
        ' Report i output vvria oluştur
        composLink.CreateDocument()
        ' Gizle
        composLink.PrintingSystem.PreviewRibbonFormEx.RibbonControl.Pages(0).Groups(0).Visible = False
        ' Goster
        composLink.ShowRibbonPreviewDialog(DevExpress.LookAndFeel.UserLookAndFeel.Default)
        Cursor = Cursors.Default
    End Sub
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ' PrintComponents also sets and restores the cursor, so the cursor stays in wait state for
        ' the whole call.
        Cursor = Cursors.WaitCursor
        PrintComponents()
        Cursor = Cursors.Default
    End Sub
    Private Sub txtDensity_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDensity.KeyPress
        ' Digits pass through unchanged. Any other key is replaced by whatever DecPress returns,
        ' given the key and the box's current text.
        If Not IsNumeric(e.KeyChar) Then e.KeyChar = DecPress(e.KeyChar, CType(sender, TextBox).Text)
    End Sub
    ''' <summary>
    ''' Runs when Load sets Label3.Text, so the grid column captions follow the loaded language. The
    ''' name column uses lang(59), not the lang(56) text shown on the label.
    ''' </summary>
    Private Sub Label3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label3.TextChanged
        colBaseCode.Caption = lang(55)
        colBaseName.Caption = lang(59)
        colBaseDensity.Caption = lang(60)
    End Sub

End Class
