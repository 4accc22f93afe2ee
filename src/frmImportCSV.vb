''' <summary>
''' Imports colour formulas from a semicolon-separated file into the recipe tables. cmdSelect_Click
''' picks a file, and ReadCsvFile parses each line into parallel arrays keyed by a slot number from
''' 1, adding one grid row per formula that carries that slot. The file label decides whether the
''' import groups are enabled, and emptying it clears the grid. cmdImport_Click writes each ticked
''' row under the chosen base and series in three passes: it finds existing formulas, updates or
''' inserts their headers, then inserts component lines, creating unknown components by code.
''' Choosing a base refills the series combo, so a series exists only after a base is selected.
''' </summary>
Public Class frmImportCSV
    ''' <summary>
    ''' Filled once in Load and read by ReadCsvFile, from index 1 to the count, to turn a group name
    ''' from the file into a local group ID.
    ''' </summary>
    Dim andColSeriCount As Long             'Gelen Color Series Sayisi için
    Dim andColSeriID(1) As Long             'Gelen Color Series ID
    Dim andColSeriName(1) As String         'Gelen Color Series Isim için

    ''' <summary>
    ''' Parallel arrays with slot 0 unused, grown by ReadCsvFile. In the two-dimensional ones the
    ''' first index is the component number 1 to 10 and the second is the slot. They are never
    ''' shrunk, so a shorter file leaves older higher slots behind, but grid rows only point at
    ''' slots up to their own count.
    ''' </summary>
    Dim impID(1) As Long
    Dim impKartelaID(1) As Long
    Dim impKartelaAdi(1) As String
    Dim impRenkNo(1) As String
    Dim impBazAdi(1) As String
    Dim impDate(1) As Date
    Dim impCompKod(10, 1) As String
    Dim impCompAd(10, 1) As String
    Dim impTransBazKod(1) As String
    Dim impTransBazAd(1) As String
    ''' <summary>
    ''' A percent of 0 keeps that component out of the import.
    ''' </summary>
    Dim impYuzde(10, 1) As Single
    Dim impTransYuzde(1) As Single

    Public Sub New()
        InitializeComponent()
        AddHandler cmdSelect.Click, AddressOf cmdSelect_Click
    End Sub

    Private Sub frmImportCSV_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor

        Me.Text = lang(112)
        GroupBox1.Text = lang(113)
        cmdSelect.Text = lang(114)
        GroupBox2.Text = lang(115)
        Label1.Text = lang(76) & " :"
        Label2.Text = lang(77) & " :"
        cmdImport.Text = lang(116)
        GroupBox3.Text = lang(117)

        colColorSerie.Caption = lang(81)
        colColorNo.Caption = lang(75)
        colSaveDate.Caption = lang(82)
        colBaseName.Caption = lang(76)

        ' Must run before any file is read, because ReadCsvFile matches group names against these
        ' arrays.
        LoadColorSeriesToArray(andColSeriCount, andColSeriID, andColSeriName)
        AddBasesToCombo(cmbBase)
        If cmbBase.Properties.Items.Count > 0 Then
            ' Setting the index raises cmbBase_SelectedIndexChanged, which fills the series combo.
            cmbBase.SelectedIndex = 0
        End If
        ' Applies the enabled state that matches the label's current text before any file is
        ' chosen.
        lblFileName_TextChanged(sender, e)

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub lblFileName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblFileName.TextChanged
        ' A blank name means no file is loaded. Clearing the rows keeps a stale list from being
        ' imported, and both cmdImport_Click and cmdSelect_Click empty the label to reach this
        ' branch.
        If Len(Trim(lblFileName.Text)) = 0 Then
            dsFormulas.Rows.Clear()
            My.Application.DoEvents()
            GroupBox2.Enabled = False
            GroupBox3.Enabled = False
        Else
            GroupBox2.Enabled = True
            GroupBox3.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Writes the ticked rows in three passes over dsFormulas, each of which depends on the formula
    ''' ID that the one before left in column 0.
    ''' </summary>
    Private Sub cmdImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImport.Click
        ' A base with no series leaves the series combo empty.
        If cmbBase.SelectedIndex < 0 Or cmbSerie.SelectedIndex < 0 Then
            MsgBox(lang(20), MsgBoxStyle.Critical, "RennonoMatcher")
            Exit Sub
        End If
        Dim indMsg As Object = MsgBox(lang(122) & vbCrLf & vbCrLf & lang(123) & vbCrLf & lang(124), MsgBoxStyle.Question + MsgBoxStyle.YesNo, "RennonoMatcher")
        If indMsg = MsgBoxResult.No Then Exit Sub

        Me.Cursor = Cursors.WaitCursor
        prgCSV.Position = 0
        prgCSV.Visible = True
        My.Application.DoEvents()

        ' Each row is counted once per pass. With 4 rows, indCount is 12, so the bar stands at
        ' 4/12, about 33, after pass one.
        Dim indCount As Long = dsFormulas.Rows.Count * 3
        Dim indDone As Long = 0

        Dim andBaseID As Long = CType(cmbBase.Properties.Items(cmbBase.SelectedIndex).Value, Long)
        Dim andSeriID As Long = CType(cmbSerie.Properties.Items(cmbSerie.SelectedIndex).Value, Long)
        Dim indFormID As Long
        Dim indSelected As Boolean

        ' Pass one looks up formulas that already exist.
        For Each dr As System.Data.DataRow In dsFormulas.Rows
            indDone = indDone + 1
            ' Column 6 is the tick flag, which ReadCsvFile sets True for every row.
            indSelected = CType(dr.Item(6).ToString, Boolean)

            If indSelected = True Then
                ' A formula matches by colour number (column 3), local group ID (column 7), base
                ' and series. A match is stored in column 0, so pass two overwrites that formula
                ' instead of adding a second one.
                indFormID = IsFormulaSaved(Trim(dr.Item(3).ToString), CType(dr.Item(7).ToString, Long), andBaseID, andSeriID, 0)
                If indFormID > 0 Then
                    dr.BeginEdit()
                    dr.Item(0) = indFormID
                    dr.EndEdit()
                End If
            End If

            prgCSV.Position = (indDone / indCount) * 100
            My.Application.DoEvents()
        Next

        ' Commits the ID edits before pass two reads column 0.
        dsFormulas.AcceptChanges()
        For Each dr As System.Data.DataRow In dsFormulas.Rows
            indDone = indDone + 1
            indSelected = CType(dr.Item(6).ToString, Boolean)

            If indSelected = True Then          'Selected Row
                ' Column 0 is still 0, as ReadCsvFile left it, unless pass one found a match.
                If CType(dr.Item(0).ToString, Long) > 0 Then
                    ' The old detail lines are removed first, so the inserts in pass three replace
                    ' them rather than add to them.
                    DeleteRecipeDetails(CType(dr.Item(0).ToString, Long))
                    UpdateFormulaMain(CType(dr.Item(0).ToString, Long), Trim(dr.Item(3).ToString), CType(dr.Item(7).ToString, Long), andBaseID, andSeriID, CType(dr.Item(4).ToString, Date))
                Else
                    indFormID = LoadNewFormulaID()
                    InsertFormulaMain(indFormID, Trim(dr.Item(3).ToString), CType(dr.Item(7).ToString, Long), andBaseID, andSeriID, CType(dr.Item(4).ToString, Date))
                    dr.BeginEdit()
                    ' The new ID is written back so that pass three attaches the details to this
                    ' formula.
                    dr.Item(0) = indFormID
                    dr.EndEdit()
                End If
            End If

            prgCSV.Position = (indDone / indCount) * 100
            My.Application.DoEvents()
        Next

        dsFormulas.AcceptChanges()
        Dim indI As Object = 0
        Dim indCompID As Long = 0
        Dim indCompNo As Long = 0
        Dim indFDetID As Long = 0
        ' Pass three inserts the component lines.
        For Each dr As System.Data.DataRow In dsFormulas.Rows
            indDone = indDone + 1
            indSelected = CType(dr.Item(6).ToString, Boolean)

            If indSelected = True Then          'Selected Row
                For indI = 1 To 10
                    ' Column 5 is the row's slot in the arrays. For the third line of the file the
                    ' slot is 3, so its codes are impCompKod(1 to 10, 3).
                    indCompNo = CType(dr.Item(5).ToString, Long)
                    If impYuzde(indI, indCompNo) > 0 Then

                        ' Components are matched by trimmed code. When one is missing it is
                        ' created with the name from the file; when it exists, the file's name is
                        ' not used.
                        indCompID = IsComponentCodeSaved(Trim(impCompKod(indI, indCompNo)), 0)
                        If indCompID = 0 Then
                            indCompID = LoadNewComponentID()
                            InsertComponent(indCompID, Trim(impCompKod(indI, indCompNo)), Trim(impCompAd(indI, indCompNo)), "1")
                        End If
                        indFDetID = LoadNewFormulaDetID()
                        ' ChangeComma gives Val a "." decimal point, as frmRecipes does.
                        InsertFormulaDetail(indFDetID, CType(dr.Item(0).ToString, Long), indCompID, ChangeComma(impYuzde(indI, indCompNo)))

                    End If
                Next

                ' The extra component in each row is handled the same way, after the ten numbered
                ' ones.
                If impTransYuzde(indCompNo) > 0 Then
                    indCompID = IsComponentCodeSaved(Trim(impTransBazKod(indCompNo)), 0)
                    If indCompID = 0 Then
                        indCompID = LoadNewComponentID()
                        InsertComponent(indCompID, Trim(impTransBazKod(indCompNo)), Trim(impTransBazAd(indCompNo)), "1")
                    End If
                    indFDetID = LoadNewFormulaDetID()
                    InsertFormulaDetail(indFDetID, CType(dr.Item(0).ToString, Long), indCompID, ChangeComma(impTransYuzde(indCompNo)))
                End If
            End If

            prgCSV.Position = (indDone / indCount) * 100
            My.Application.DoEvents()
        Next

        ' Emptying the label clears the grid and disables the groups through
        ' lblFileName_TextChanged.
        prgCSV.Visible = False
        prgCSV.Position = 0
        lblFileName.Text = ""
        Me.Cursor = Cursors.Default
        MsgBox(lang(125), MsgBoxStyle.Information, "RennonoMatcher")
    End Sub

    ''' <summary>
    ''' Wired in New. Lists the formulas of the chosen file; a file that does not fit the format, or
    ''' holds no formula, leaves the list empty with a message.
    ''' </summary>
    Private Sub cmdSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim dlgOpen As New OpenFileDialog
        Dim indRead As Boolean
        dlgOpen.Title = lang(118)
        dlgOpen.Filter = lang(119)
        If dlgOpen.ShowDialog(Me) <> DialogResult.OK Then Exit Sub

        Me.Cursor = Cursors.WaitCursor
        ' Cleared first, so nothing of an earlier file stays listed when this one fails.
        lblFileName.Text = ""
        indRead = ReadCsvFile(dlgOpen.FileName)
        Me.Cursor = Cursors.Default
        If Not indRead Then
            MsgBox(ChangeString(lang(120), "@", dlgOpen.FileName), MsgBoxStyle.Critical, "RennonoMatcher")
        ElseIf dsFormulas.Rows.Count = 0 Then
            MsgBox(lang(121), MsgBoxStyle.Information, "RennonoMatcher")
        Else
            ' A file name enables the import groups through lblFileName_TextChanged.
            lblFileName.Text = dlgOpen.FileName
        End If
    End Sub

    ''' <summary>
    ''' Reads a CSV file into dsFormulas and the imp arrays: one line a formula, 39 fields separated
    ''' by ";" in the order the arrays are declared (ID; group ID; group name; colour number; base
    ''' name; date; codes 1 to 10; names 1 to 10; extra code; extra name; percents 1 to 10; extra
    ''' percent). A row's OrderID is its slot in the arrays, from 1, and its ColSeriID the local group
    ''' of that name, or 0. Returns False, with the list empty, when a line does not fit.
    ''' </summary>
    Friend Function ReadCsvFile(ByVal strFile As String) As Boolean
        ' Slot counter; the first data line gets slot 1.
        Dim indCount As Long = 0
        Dim indI As Integer
        Dim indGroupID As Long
        Dim strFields() As String

        ' Cleared up front, so a failed read never mixes rows from two files.
        dsFormulas.Rows.Clear()
        Try
            For Each strLine As String In System.IO.File.ReadAllLines(strFile)
                ' Blank lines, such as one at the end of the file, are skipped.
                If Len(Trim(strLine)) = 0 Then Continue For
                strFields = Split(strLine, ";")
                ' Exactly 39 fields are required, so a ";" inside a value changes the count and
                ' fails the whole file.
                If UBound(strFields) <> 38 Then
                    dsFormulas.Rows.Clear()
                    Return False
                End If

                indCount = indCount + 1
                ' ReDim Preserve can only resize the last dimension, which is why the slot is the
                ' second index of the two-dimensional arrays.
                ReDim Preserve impID(indCount)
                ReDim Preserve impKartelaID(indCount)
                ReDim Preserve impKartelaAdi(indCount)
                ReDim Preserve impRenkNo(indCount)
                ReDim Preserve impBazAdi(indCount)
                ReDim Preserve impDate(indCount)
                ReDim Preserve impCompKod(10, indCount)
                ReDim Preserve impCompAd(10, indCount)
                ReDim Preserve impTransBazKod(indCount)
                ReDim Preserve impTransBazAd(indCount)
                ReDim Preserve impYuzde(10, indCount)
                ReDim Preserve impTransYuzde(indCount)

                ' CLng, CDate and CSng throw on malformed text, and the Catch below turns that
                ' into a False result.
                impID(indCount) = CLng(strFields(0))
                impKartelaID(indCount) = CLng(strFields(1))
                impKartelaAdi(indCount) = Trim(strFields(2))
                impRenkNo(indCount) = Trim(strFields(3))
                impBazAdi(indCount) = Trim(strFields(4))
                impDate(indCount) = CDate(Trim(strFields(5)))
                For indI = 1 To 10
                    ' With indI = 3 the code is field 8, the name field 18 and the percent field
                    ' 30.
                    impCompKod(indI, indCount) = Trim(strFields(5 + indI))
                    impCompAd(indI, indCount) = Trim(strFields(15 + indI))
                    ' An empty percent becomes 0, so that slot is left out of the import.
                    impYuzde(indI, indCount) = CSng(ChangeCommaToSystem(Trim(strFields(27 + indI))))
                Next
                ' The extra code and name sit in fields 26 and 27, between the names and the
                ' percents.
                impTransBazKod(indCount) = Trim(strFields(26))
                impTransBazAd(indCount) = Trim(strFields(27))
                impTransYuzde(indCount) = CSng(ChangeCommaToSystem(Trim(strFields(38))))

                indGroupID = 0
                ' When several groups share the name, the last one wins; no match leaves 0.
                For indI = 1 To andColSeriCount
                    If andColSeriName(indI) = impKartelaAdi(indCount) Then indGroupID = andColSeriID(indI)
                Next
                ' Column order is formula ID, base, group name, colour number, date, slot, tick,
                ' group ID. Every row starts ticked with formula ID 0.
                dsFormulas.Rows.Add(0, impBazAdi(indCount), impKartelaAdi(indCount), impRenkNo(indCount), impDate(indCount), indCount, True, indGroupID)
            Next
        Catch Excep As System.Exception
            ' Any exception, an unreadable file included, leaves the list empty.
            dsFormulas.Rows.Clear()
            Return False
        End Try
        Return True
    End Function

    Private Sub cmbBase_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbBase.SelectedIndexChanged
        Dim andBaseID As Long
        If cmbBase.Properties.Items.Count > 0 Then
            ' Each base change refills the series combo with that base's series and selects the
            ' first, if there is one.
            andBaseID = CType(cmbBase.Properties.Items(cmbBase.SelectedIndex).Value, Long)
            AddRelatedSeriesToCombo(cmbSerie, andBaseID)
            If cmbSerie.Properties.Items.Count > 0 Then
                cmbSerie.SelectedIndex = 0
            End If
        End If
    End Sub
End Class
