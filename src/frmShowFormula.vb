' Drives a window that lets the user pick a base, series, colour group and formula number, loads
' that recipe into the dsRecipe table shown in grRecipe, and scales each row to an amount and unit
' typed by the user. Load fills the cascading combo boxes while frmLoading is True, so the
' SelectedIndexChanged handlers skip their work during that time. After that, changing base,
' series or group rebuilds the formula-number list and clears the grid, and changing amount or
' unit reruns RecalculateTotal. The amount and unit index come from the current user's registry on
' load and are written back on Show and Close. Print is enabled only while dsRecipe holds rows,
' and it builds a DevExpress preview with a drawn heading above the grid.
Option Strict Off
Option Explicit On

Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrintingLinks
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors

Imports Microsoft.Win32.Registry

Partial Public Class frmShowFormula

    ''' <summary>
    ''' True for the whole of Load, so the change events fired while the combos and amount box are
    ''' filled do not clear rows, rebuild lists or recalculate; Label2_TextChanged also stops after
    ''' relabelling while it is True.
    ''' </summary>
    Private frmLoading As Boolean

    ''' <summary>
    ''' Restores the saved amount and unit, then fills base, series, group and number in dependency
    ''' order, selecting the first item of each. Show is offered only if a number ends up selected.
    ''' </summary>
    Private Sub frmShowFormula_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Dim DefAmount As String
        Dim DefUnit As Integer

        ' Builds composite format strings from the digit settings; with rcpPercentDigit = 2,
        ' percentFormat becomes "{0:n2} %", so 12.5 shows as 12.50 %.
        Dim percentFormat As String = "{0:n" & rcpPercentDigit & "} %"
        Dim amountFormat As String = "{0:n" & rcpPrepDigit & "}"

        ' set application language
        Me.Cursor = Cursors.WaitCursor
        ' Raised before any control is filled, so handlers triggered below see it and return.
        frmLoading = True

        ' Setting this label raises Label2_TextChanged, which relabels the rest of the form;
        ' because frmLoading is True it returns there before touching the unit list, which Load
        ' builds itself below.
        Me.Label2.Text = lang(107)

        colAmount.DisplayFormat.FormatString = percentFormat
        colKgs.DisplayFormat.FormatString = amountFormat

        ' check default registry settings. if there is a value, use it
        Dim regResult As String, dummyResult As Object
        ' A result of "YOK" or "ERR" is treated as no usable value and 100 is used. A stored value
        ' goes through ChangeCommaToSystem and CSng, so it is parsed with the system decimal
        ' separator before becoming text again.
        regResult = ReadRegistry(CurrentUser, "Software\Jalviren\Rennono", "DefAmount", dummyResult)
        If regResult = "YOK" Or regResult = "ERR" Then
            DefAmount = "100"
        Else
            DefAmount = CStr(CSng(ChangeCommaToSystem(regResult)))
        End If
        regResult = ReadRegistry(CurrentUser, "Software\Jalviren\Rennono", "DefUnit", dummyResult)
        If regResult = "YOK" Or regResult = "ERR" Then
            DefUnit = 0
        Else
            ' CInt throws if the stored text is not an integer; the value becomes the unit
            ' SelectedIndex, so it must lie in 0 to 3.
            DefUnit = CInt(regResult)
        End If

        ' The EditValueChanged raised here does not recalculate while frmLoading is True, and
        ' dsRecipe is still empty at this point.
        txtAmount.Text = DefAmount

        ' show default weight unit
        If defLang = 1 Then
            ' Both language variants keep the same item order, so a saved index selects the same
            ' unit in either language.
            With cmbUnit.Properties.Items
                .Clear()
                .Add(New ImageComboBoxItem("Gram", 0, 0))
                .Add(New ImageComboBoxItem("Kg", 1, 0))
                .Add(New ImageComboBoxItem("Litre", 2, 0))
                .Add(New ImageComboBoxItem("Libre", 3, 0))
                cmbUnit.SelectedIndex = DefUnit
            End With
        Else
            With cmbUnit.Properties.Items
                .Clear()
                .Add(New ImageComboBoxItem("Grams", 0, 0))
                .Add(New ImageComboBoxItem("Kgs", 1, 0))
                .Add(New ImageComboBoxItem("Liters", 2, 0))
                .Add(New ImageComboBoxItem("Lbs", 3, 0))
                cmbUnit.SelectedIndex = DefUnit
            End With
        End If

        ' populate bases..
        AddBasesToCombo(cmbBase)
        ' Series depend on the chosen base, so they are loaded only when a base exists; otherwise
        ' cmbSerie is left untouched and no number can be listed.
        If cmbBase.Properties.Items.Count > 0 Then
            cmbBase.SelectedIndex = 0
            ' The selected base item's Value is what AddRelatedSeriesToCombo filters the series
            ' by.
            AddRelatedSeriesToCombo(cmbSerie, CType(cmbBase.Properties.Items.Item(cmbBase.SelectedIndex), ComboBoxItem).Value)
            If cmbSerie.Properties.Items.Count > 0 Then
                cmbSerie.SelectedIndex = 0
            End If
        End If

        ' Groups are filled without reference to the base or series selection.
        AddColorSeriesToCombo(cmbGroup)

        If cmbGroup.Properties.Items.Count > 0 Then
            cmbGroup.SelectedIndex = 0
        End If

        ' This needs base, series and group each to have a selected item, because a SelectedIndex
        ' of -1 cannot index Items; without a series (so also without a base) or a group no number
        ' is listed.
        If cmbSerie.SelectedIndex < 0 Or cmbGroup.SelectedIndex < 0 Then cmbNo.Properties.Items.Clear() Else AddRelatedFormulaNoToCombo(cmbNo, CType(CType(cmbBase.Properties.Items.Item(cmbBase.SelectedIndex), ComboBoxItem).Value.ToString, Long), CType(cmbSerie.Properties.Items.Item(cmbSerie.SelectedIndex), ComboBoxItem).Value.ToString, CType(cmbGroup.Properties.Items.Item(cmbGroup.SelectedIndex), ComboBoxItem).Value.ToString)
        ' cmdShow_Click indexes cmbNo by SelectedIndex, so the button is only made visible when a
        ' number is selected.
        If cmbNo.Properties.Items.Count > 0 Then
            cmbNo.SelectedIndex = 0
            cmdShow.Visible = True
        Else
            cmdShow.Visible = False
        End If

        ' Nothing is loaded yet; the dsRecipe events turn Print on once rows arrive.
        cmdPrint.Enabled = False

        frmLoading = False
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Refills the series for the new base, selects the first, discards the shown recipe and
    ''' rebuilds the numbers for the new base, series and group.
    ''' </summary>
    Private Sub cmbBase_SelectedIndexChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmbBase.SelectedIndexChanged

        If frmLoading = False Then

            AddRelatedSeriesToCombo(cmbSerie, CType(cmbBase.Properties.Items.Item(cmbBase.SelectedIndex), ComboBoxItem).Value)
            If cmbSerie.Properties.Items.Count > 0 Then
                cmbSerie.SelectedIndex = 0
            End If
            ' Clearing raises TableCleared, which disables Print.
            dsRecipe.Rows.Clear()

            ' The base key is passed as a Long, while the series and group keys are passed as
            ' strings.
            If cmbSerie.SelectedIndex < 0 Or cmbGroup.SelectedIndex < 0 Then cmbNo.Properties.Items.Clear() Else AddRelatedFormulaNoToCombo(cmbNo, CType(CType(cmbBase.Properties.Items.Item(cmbBase.SelectedIndex), ComboBoxItem).Value.ToString, Long), CType(cmbSerie.Properties.Items.Item(cmbSerie.SelectedIndex), ComboBoxItem).Value.ToString, CType(cmbGroup.Properties.Items.Item(cmbGroup.SelectedIndex), ComboBoxItem).Value.ToString)
            If cmbNo.Properties.Items.Count > 0 Then
                cmbNo.SelectedIndex = 0
                cmdShow.Visible = True
            Else
                cmdShow.Visible = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' Keeps the base and group choices, drops the shown recipe and lists the numbers for the new
    ''' series.
    ''' </summary>
    Private Sub cmbSerie_SelectedIndexChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmbSerie.SelectedIndexChanged

        If frmLoading = False Then
            dsRecipe.Rows.Clear()
            If cmbSerie.SelectedIndex < 0 Or cmbGroup.SelectedIndex < 0 Then cmbNo.Properties.Items.Clear() Else AddRelatedFormulaNoToCombo(cmbNo, CType(CType(cmbBase.Properties.Items.Item(cmbBase.SelectedIndex), ComboBoxItem).Value.ToString, Long), CType(cmbSerie.Properties.Items.Item(cmbSerie.SelectedIndex), ComboBoxItem).Value.ToString, CType(cmbGroup.Properties.Items.Item(cmbGroup.SelectedIndex), ComboBoxItem).Value.ToString)

            If cmbNo.Properties.Items.Count > 0 Then
                cmbNo.SelectedIndex = 0
                cmdShow.Visible = True
            Else
                cmdShow.Visible = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same rebuild as for a series change, driven by the new group.
    ''' </summary>
    Private Sub cmbGroup_SelectedIndexChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmbGroup.SelectedIndexChanged

        If frmLoading = False Then
            dsRecipe.Rows.Clear()
            If cmbSerie.SelectedIndex < 0 Or cmbGroup.SelectedIndex < 0 Then cmbNo.Properties.Items.Clear() Else AddRelatedFormulaNoToCombo(cmbNo, CType(CType(cmbBase.Properties.Items.Item(cmbBase.SelectedIndex), ComboBoxItem).Value.ToString, Long), CType(cmbSerie.Properties.Items.Item(cmbSerie.SelectedIndex), ComboBoxItem).Value.ToString, CType(cmbGroup.Properties.Items.Item(cmbGroup.SelectedIndex), ComboBoxItem).Value.ToString)
            If cmbNo.Properties.Items.Count > 0 Then
                cmbNo.SelectedIndex = 0
                cmdShow.Visible = True
            Else
                cmdShow.Visible = False
            End If
        End If

    End Sub

    Private Sub cmbUnit_SelectedIndexChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmbUnit.SelectedIndexChanged

        ' Runs even during Load, so the column header names the unit, e.g. the lang(106) text
        ' followed by " Kg".
        colKgs.Caption = lang(106) + " " + cmbUnit.Text
        If frmLoading = False Then
            RecalculateTotal()
        End If

    End Sub

    Private Sub txtAmount_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAmount.EditValueChanged
        If frmLoading = False Then
            RecalculateTotal()
        End If
    End Sub

    ''' <summary>
    ''' Writes into column 3 of each dsRecipe row the quantity for the requested total: the row's
    ''' column 2 percentage times the amount in txtAmount, divided by 100. For 12.5 and 400 that is
    ''' 12.5 * 400 / 100 = 50. With unit index 2 the result is then divided by the row's column 4
    ''' value, so 50 with 1.25 gives 40; other indexes keep 50. txtAmount must parse as a number
    ''' after ChangeCommaToSystem, or the conversion throws.
    ''' </summary>
    Public Sub RecalculateTotal()

        Dim dRows As DataRow
        Dim perAmount As Single = 100.0, perPrep As Single = 1.0, cAmount As Single = 100.0, cDensity As Single = 1.0
        ' Before Show has loaded a recipe there are no rows to scale.
        If dsRecipe.Rows.Count = 0 Then Exit Sub

        For Each dRows In dsRecipe.Rows
            ' BeginEdit holds RowChanged until EndEdit, so each row raises it once, which keeps
            ' Print enabled.
            dRows.BeginEdit()
            perAmount = CType(ChangeCommaToSystem(txtAmount.Text), Single)
            perPrep = CType(ChangeCommaToSystem(dRows.Item(2).ToString), Single)
            cDensity = CType(ChangeCommaToSystem(dRows.Item(4).ToString), Single)
            If cmbUnit.SelectedIndex = 2 Then
                cAmount = (perPrep * perAmount) / 100.0!
                ' Single division follows IEEE rules, so a zero in column 4 yields infinity rather
                ' than an exception.
                cAmount = cAmount / cDensity
            Else
                If cmbUnit.SelectedIndex = 0 Then
                    cAmount = (perPrep * perAmount) / 100.0!
                Else
                    cAmount = (perPrep * perAmount) / 100.0!
                End If
            End If
            dRows.Item(3) = cAmount
            dRows.EndEdit()
        Next
        ' Marks every edited row unchanged, so the table carries no pending edits after a
        ' recalculation.
        dsRecipe.AcceptChanges()
    End Sub

    ''' <summary>
    ''' Picking another number only discards the shown recipe; the user presses Show to load the new
    ''' one.
    ''' </summary>
    Private Sub cmbNo_SelectedIndexChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmbNo.SelectedIndexChanged

        If frmLoading = False Then
            dsRecipe.Rows.Clear()
        End If

    End Sub

    ''' <summary>
    ''' Together with the RowDeleted and TableCleared handlers, keeps Print enabled exactly while
    ''' the table has rows.
    ''' </summary>
    Private Sub dsRecipe_RowChanged(ByVal sender As Object, ByVal e As System.Data.DataRowChangeEventArgs) Handles dsRecipe.RowChanged

        If dsRecipe.Rows.Count > 0 Then
            cmdPrint.Enabled = True
        Else
            cmdPrint.Enabled = False
        End If

    End Sub

    Private Sub dsRecipe_RowDeleted(ByVal sender As System.Object, ByVal e As System.Data.DataRowChangeEventArgs) Handles dsRecipe.RowDeleted

        If dsRecipe.Rows.Count > 0 Then
            cmdPrint.Enabled = True
        Else
            cmdPrint.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' TableCleared fires after the rows are removed, so Count is 0 here after a Clear.
    ''' </summary>
    Private Sub dsRecipe_TableCleared(ByVal sender As Object, ByVal e As System.Data.DataTableClearEventArgs) Handles dsRecipe.TableCleared

        If dsRecipe.Rows.Count > 0 Then
            cmdPrint.Enabled = True
        Else
            cmdPrint.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Removes this form from the shared acikForm list of open forms, brings the last remaining
    ''' entry forward, saves the amount and unit as defaults, then closes.
    ''' </summary>
    Private Sub cmdClose_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmdClose.Click

        Dim formSayisi As Integer, i As Integer

        ' With one entry left, the count goes to 0 and the array is reset to two empty slots.
        If acikFormSayisi = 1 Then
            acikFormSayisi = 0
            ReDim acikForm(1)
        Else
            ' The list is used from index 1; the first entry whose Tag is 600 marks the slot to
            ' remove.
            For i = 1 To acikFormSayisi
                If acikForm(i).Tag = 600 Then
                    formSayisi = i
                    Exit For
                End If
            Next

            ' Shifts later entries down over the removed slot and clears the last one; with three
            ' forms and this one at 2, slot 2 takes slot 3, slot 3 becomes Nothing, and the array
            ' shrinks to 2.
            For i = formSayisi To acikFormSayisi
                If i < acikFormSayisi Then
                    acikForm(i) = acikForm(i + 1)
                Else
                    acikForm(acikFormSayisi) = Nothing
                End If
            Next i
            acikFormSayisi = acikFormSayisi - 1
            ReDim Preserve acikForm(acikFormSayisi)
        End If

        ' The form now last in the list becomes aktifForm and is shown again.
        If acikFormSayisi > 0 Then
            aktifForm = acikForm(acikFormSayisi)
            acikForm(acikFormSayisi).Show()
        End If

        ' The amount is stored through ChangeComma and the unit as its index text, the forms that
        ' Load reads back.
        WriteRegistry(CurrentUser, "Software\Jalviren\Rennono", "DefAmount", ChangeComma(Me.txtAmount.Text))
        WriteRegistry(CurrentUser, "Software\Jalviren\Rennono", "DefUnit", CType(Me.cmbUnit.SelectedIndex, String))
        Me.Close()

    End Sub

    ''' <summary>
    ''' Loads the recipe for the selected number and base into dsRecipe through ShowRecipeToGrid,
    ''' scales it with RecalculateTotal, and saves the current amount and unit. It relies on cmbNo
    ''' and cmbBase each having a selection.
    ''' </summary>
    Private Sub cmdShow_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmdShow.Click
        Me.Cursor = Cursors.WaitCursor
        ShowRecipeToGrid(CType(cmbNo.Properties.Items.Item(cmbNo.SelectedIndex), ComboBoxItem).Value.ToString, dsRecipe, CType(cmbBase.Properties.Items.Item(cmbBase.SelectedIndex), ComboBoxItem).Value.ToString)
        RecalculateTotal()
        WriteRegistry(CurrentUser, "Software\Jalviren\Rennono", "DefAmount", ChangeComma(Me.txtAmount.Text))
        WriteRegistry(CurrentUser, "Software\Jalviren\Rennono", "DefUnit", CType(Me.cmbUnit.SelectedIndex, String))
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub txtAmount_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAmount.KeyPress
        ' Digits pass unchanged; any other key goes to DecPress with the current text, and the
        ' character it returns replaces the typed one.
        If IsNumeric(e.KeyChar) = False Then e.KeyChar = DecPress(e.KeyChar, CType(sender, TextEdit).Text)
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Me.Cursor = Cursors.WaitCursor
        PrintFormula()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Builds a CompositeLink on a new PrintingSystem from two links: linkRecipeReport, whose
    ''' CreateDetailArea handler draws the selection heading, and a PrintableComponentLink for the
    ''' grRecipe grid. It then sets the page header and footer, generates the document and opens the
    ''' ribbon preview.
    ''' </summary>
    Sub PrintFormula()

        Me.Cursor = Cursors.WaitCursor

        ' Any statement that fails below is skipped and the rest still runs.
        On Error Resume Next

        Dim composLink As CompositeLink = New CompositeLink(New PrintingSystem)

        ' A4 portrait with equal margins of 59 on every side.
        composLink.PaperKind = System.Drawing.Printing.PaperKind.A4
        composLink.Margins.Top = 59
        composLink.Margins.Bottom = 59
        composLink.Margins.Left = 59
        composLink.Margins.Right = 59

        composLink.Landscape = False

        composLink.PrintingSystem.PreviewRibbonFormEx.ShowInTaskbar = False
        composLink.PrintingSystem.PreviewRibbonFormEx.MinimizeBox = False
        composLink.PrintingSystem.PreviewRibbonFormEx.WindowState = FormWindowState.Maximized
        composLink.PrintingSystem.PreviewRibbonFormEx.Text = Me.Text & lang(107) & " - " & lang(30)

        ' The handler in mdProcedures fills each page's marginal header area.
        AddHandler composLink.CreateMarginalHeaderArea, AddressOf mdProcedures.composLink_CreateMarginalHeaderArea

        '--- REPORTS --
        ' create the report link to the document
        Dim repLink1 As New PrintableComponentLink
        repLink1.Component = grRecipe

        Dim linkRecipeReport As New Link
        AddHandler linkRecipeReport.CreateDetailArea, AddressOf Me.linkRecipeReport_CreateDetailArea

        ' add links to the composite link
        composLink.Links.Add(linkRecipeReport)
        ' Links print in the order added, so the drawn heading comes before the grid rows.
        composLink.Links.Add(repLink1)

        ' create the margin header
        Dim headerSet As PageHeaderArea = New PageHeaderArea()
        ' Header and footer Content take three strings for the left, centre and right parts.
        headerSet.Content.AddRange(New String() {"", lang(108), ""})

        ' create the margin footer
        Dim footerSet As PageFooterArea = New PageFooterArea()
        ' The left footer joins the localized page-number placeholders with the application's
        ' major, minor and revision numbers; the right part puts the localized time placeholder
        ' after the lang(31) text.
        footerSet.Content.AddRange(New String() {String.Concat(DevExpress.XtraPrinting.Localization.PreviewLocalizer.GetString(DevExpress.XtraPrinting.Localization.PreviewStringId.PageInfo_StartOf), " ", DevExpress.XtraPrinting.Localization.PreviewLocalizer.GetString(DevExpress.XtraPrinting.Localization.PreviewStringId.PageInfo_Page), " / ", String.Format("RennonoMatcher v.{0}.{1:0}.{2:0} by Lorrovan", My.Application.Info.Version.Major, My.Application.Info.Version.Minor, My.Application.Info.Version.Revision)), "Rennono", lang(31) & ":" & DevExpress.XtraPrinting.Localization.PreviewLocalizer.GetString(DevExpress.XtraPrinting.Localization.PreviewStringId.PageInfo_Time)})

        composLink.PageHeaderFooter = New PageHeaderFooter(headerSet, footerSet)
        ' TryCast returns the object just assigned, giving typed access for setting the fonts.
        Dim hf As PageHeaderFooter = TryCast(composLink.PageHeaderFooter, PageHeaderFooter)
        Dim hdfont As New Font("Tahoma", 12, FontStyle.Bold)
        Dim ftfont As New Font("Tahoma", 7, FontStyle.Regular)
        hf.Header.Font = hdfont
        hf.Footer.Font = ftfont
        ' Far alignment places the header text at the bottom of the header area.
        hf.Header.LineAlignment = BrickAlignment.Far

        ' start generating the document
        composLink.CreateDocument()


        ' show document
        composLink.PrintingSystem.PreviewRibbonFormEx.RibbonControl.Pages(0).Groups(0).Visible = False
        composLink.ShowRibbonPreviewDialog(DevExpress.LookAndFeel.UserLookAndFeel.Default)
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Draws two rows of four bordered cells and a caption below them. With usable width w = page
    ''' width minus 10, cells start at 5, 5+0.22w, 5+0.44w and 5+0.78w, with widths 0.22w, 0.22w,
    ''' 0.34w and 0.22w, which add up to w. For a client width of 700, w = 690 and the third cell
    ''' starts at 5 + 303.6 = 308.6.
    ''' </summary>
    Private Sub linkRecipeReport_CreateDetailArea(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.CreateAreaEventArgs)

        ' insert the data/time in the detail area
        Dim clientPageWidth As Single = e.Graph.ClientPageSize.Width - 10
        Dim clientPageHeight As Single = e.Graph.ClientPageSize.Height
        Dim linePosY As Single = 25.0!

        Dim brickGraph As BrickGraphics = e.Graph
        ' create the title
        Dim headerStringBrick1 As New TextBrick(BorderSide.All, 1, Color.Black, Color.WhiteSmoke, Color.Black)
        headerStringBrick1.Text = lang(76)
        headerStringBrick1.Font = New System.Drawing.Font("Tahoma", 10, System.Drawing.FontStyle.Bold)
        headerStringBrick1.Rect = New RectangleF(5, linePosY, clientPageWidth * 0.22, 15)
        headerStringBrick1.VertAlignment = DevExpress.Utils.VertAlignment.Center
        headerStringBrick1.HorzAlignment = DevExpress.Utils.HorzAlignment.Center
        brickGraph.DrawBrick(headerStringBrick1)

        Dim headerStringBrick2 As New TextBrick(BorderSide.All, 1, Color.Black, Color.WhiteSmoke, Color.Black)
        headerStringBrick2.Text = lang(77)
        headerStringBrick2.Font = New System.Drawing.Font("Tahoma", 10, System.Drawing.FontStyle.Bold)
        headerStringBrick2.Rect = New RectangleF(5 + clientPageWidth * 0.22, linePosY, clientPageWidth * 0.22, 15)
        headerStringBrick2.VertAlignment = DevExpress.Utils.VertAlignment.Center
        headerStringBrick2.HorzAlignment = DevExpress.Utils.HorzAlignment.Center
        brickGraph.DrawBrick(headerStringBrick2)

        Dim headerStringBrick3 As New TextBrick(BorderSide.All, 1, Color.Black, Color.WhiteSmoke, Color.Black)
        headerStringBrick3.Text = lang(75)
        headerStringBrick3.Font = New System.Drawing.Font("Tahoma", 10, System.Drawing.FontStyle.Bold)
        headerStringBrick3.Rect = New RectangleF(5 + clientPageWidth * 0.44, linePosY, clientPageWidth * 0.34, 15)
        headerStringBrick3.VertAlignment = DevExpress.Utils.VertAlignment.Center
        headerStringBrick3.HorzAlignment = DevExpress.Utils.HorzAlignment.Center
        brickGraph.DrawBrick(headerStringBrick3)

        Dim headerStringBrick4 As New TextBrick(BorderSide.All, 1, Color.Black, Color.WhiteSmoke, Color.Black)
        headerStringBrick4.Text = lang(102)
        headerStringBrick4.Font = New System.Drawing.Font("Tahoma", 10, System.Drawing.FontStyle.Bold)
        headerStringBrick4.Rect = New RectangleF(5 + clientPageWidth * 0.78, linePosY, clientPageWidth * 0.22, 15)
        headerStringBrick4.VertAlignment = DevExpress.Utils.VertAlignment.Center
        headerStringBrick4.HorzAlignment = DevExpress.Utils.HorzAlignment.Center
        brickGraph.DrawBrick(headerStringBrick4)

        ' Each row is 15 high, so the second row starts at 40 and the caption at 55.
        linePosY = linePosY + 15.0!

        ' create the title
        Dim headerStringBrick5 As New TextBrick(BorderSide.All, 1, Color.Black, Color.Transparent, Color.Black)
        headerStringBrick5.Text = cmbBase.Text
        headerStringBrick5.Font = New System.Drawing.Font("Tahoma", 10, System.Drawing.FontStyle.Regular)
        headerStringBrick5.Rect = New RectangleF(5, linePosY, clientPageWidth * 0.22, 15)
        headerStringBrick5.VertAlignment = DevExpress.Utils.VertAlignment.Center
        headerStringBrick5.HorzAlignment = DevExpress.Utils.HorzAlignment.Center
        brickGraph.DrawBrick(headerStringBrick5)

        Dim headerStringBrick6 As New TextBrick(BorderSide.All, 1, Color.Black, Color.Transparent, Color.Black)
        headerStringBrick6.Text = cmbSerie.Text
        headerStringBrick6.Font = New System.Drawing.Font("Tahoma", 10, System.Drawing.FontStyle.Regular)
        headerStringBrick6.Rect = New RectangleF(5 + clientPageWidth * 0.22, linePosY, clientPageWidth * 0.22, 15)
        headerStringBrick6.VertAlignment = DevExpress.Utils.VertAlignment.Center
        headerStringBrick6.HorzAlignment = DevExpress.Utils.HorzAlignment.Center
        brickGraph.DrawBrick(headerStringBrick6)

        Dim headerStringBrick7 As New TextBrick(BorderSide.All, 1, Color.Black, Color.Transparent, Color.Black)
        ' The number and group share the widest cell.
        headerStringBrick7.Text = cmbNo.Text + " " + cmbGroup.Text
        headerStringBrick7.Font = New System.Drawing.Font("Tahoma", 10, System.Drawing.FontStyle.Regular)
        headerStringBrick7.Rect = New RectangleF(5 + clientPageWidth * 0.44, linePosY, clientPageWidth * 0.34, 15)
        headerStringBrick7.VertAlignment = DevExpress.Utils.VertAlignment.Center
        headerStringBrick7.HorzAlignment = DevExpress.Utils.HorzAlignment.Center
        brickGraph.DrawBrick(headerStringBrick7)


        Dim headerStringBrick8 As New TextBrick(BorderSide.All, 1, Color.Black, Color.Transparent, Color.Black)
        headerStringBrick8.Text = txtAmount.Text + " " + cmbUnit.Text
        headerStringBrick8.Font = New System.Drawing.Font("Tahoma", 10, System.Drawing.FontStyle.Regular)
        headerStringBrick8.Rect = New RectangleF(5 + clientPageWidth * 0.78, linePosY, clientPageWidth * 0.22, 15)
        headerStringBrick8.VertAlignment = DevExpress.Utils.VertAlignment.Center
        headerStringBrick8.HorzAlignment = DevExpress.Utils.HorzAlignment.Center
        brickGraph.DrawBrick(headerStringBrick8)

        linePosY = linePosY + 15.0!

        ' A borderless caption, 40 high with bottom-aligned text, sitting directly on top of the
        ' grid that follows.
        Dim headerStringBrick9 As New TextBrick(BorderSide.None, 0, Color.Transparent, Color.Transparent, Color.Black)
        headerStringBrick9.Text = lang(109)
        headerStringBrick9.Font = New System.Drawing.Font("Tahoma", 10, System.Drawing.FontStyle.Bold)
        headerStringBrick9.Rect = New RectangleF(5, linePosY, clientPageWidth, 40)
        headerStringBrick9.VertAlignment = DevExpress.Utils.VertAlignment.Bottom
        headerStringBrick9.HorzAlignment = DevExpress.Utils.HorzAlignment.Center
        brickGraph.DrawBrick(headerStringBrick9)

    End Sub

    ''' <summary>
    ''' Acts as the relabel hook: setting Label2's text reloads every caption from lang. Outside
    ''' Load, it also rebuilds the unit list in the current language and then refreshes the amount
    ''' column caption with the unit name.
    ''' </summary>
    Private Sub Label2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label2.TextChanged

        Dim defUnit As Integer

        Me.Label5.Text = lang(76)
        Me.Label1.Text = lang(77)
        Me.Label3.Text = lang(74)
        Me.Label4.Text = lang(75)
        Me.Label6.Text = lang(102)
        Me.Label7.Text = lang(103)

        Me.cmdShow.Text = lang(104)

        Me.cmdClose.Text = lang(15)
        Me.cmdPrint.Text = lang(105)

        colPaintCode.Caption = lang(79)
        colPaintName.Caption = lang(59)
        colAmount.Caption = lang(80)
        colKgs.Caption = lang(106)

        If frmLoading Then Exit Sub

        ' Clearing the items drops the selection, so the index is saved here and restored after
        ' the refill.
        defUnit = cmbUnit.SelectedIndex

        ' show default weight unit
        If defLang = 1 Then
            With cmbUnit.Properties.Items
                .Clear()
                .Add(New ImageComboBoxItem("Gram", 3, 0))
                .Add(New ImageComboBoxItem("Kg", 0, 0))
                .Add(New ImageComboBoxItem("Litre", 1, 0))
                .Add(New ImageComboBoxItem("Libre", 2, 0))
                cmbUnit.SelectedIndex = defUnit
            End With
        Else
            With cmbUnit.Properties.Items
                .Clear()
                .Add(New ImageComboBoxItem("Grams", 3, 0))
                .Add(New ImageComboBoxItem("Kgs", 0, 0))
                .Add(New ImageComboBoxItem("Liters", 1, 0))
                .Add(New ImageComboBoxItem("Lbs", 2, 0))
                cmbUnit.SelectedIndex = defUnit
            End With
        End If

        ' Replaces the bare caption set above now that the unit text is known.
        colKgs.Caption = lang(106) + " " + cmbUnit.Text


    End Sub


End Class
