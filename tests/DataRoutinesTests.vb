Imports System.Collections.Generic
Imports System.Data
Imports System.Globalization
Imports System.Threading
Imports DevExpress.XtraEditors

''' <summary>
''' The data routines of mdProcedures, table by table, on a fresh copy of the shipped data
''' database (one base, one series of it, one group; no components or recipes).
''' </summary>
Public Class DataRoutinesTests

    ''' <summary>
    ''' xUnit makes a new instance for each Fact, so this runs before every test: each starts on its
    ''' own fresh copy of the data database with the shared error flag cleared, and each ends by
    ''' asserting that no routine raised it.
    ''' </summary>
    Public Sub New()
        UseDataCopy()
        cmError = False
    End Sub

    ''' <summary>A table of n untyped columns, so each value stays as read.</summary>
    Private Shared Function NewTable(ByVal n As Integer) As DataTable
        Dim table As New DataTable
        For i As Integer = 1 To n
            ' Object columns keep each value as the routine added it, and the asserts compare
            ' boxed values, so an Integer 2 and a Long 2L count as different; a typed column would
            ' convert them and hide this.
            table.Columns.Add("c" & i, GetType(Object))
        Next
        Return table
    End Function

    ''' <summary>
    ''' Collects one column over all rows in row order, so the arrays in the asserts check the sort
    ''' order as well as the values.
    ''' </summary>
    Private Shared Function Column(ByVal table As DataTable, ByVal index As Integer) As Object()
        Dim values As New List(Of Object)
        For Each row As DataRow In table.Rows
            values.Add(row(index))
        Next
        Return values.ToArray()
    End Function

    <Fact>
    Public Sub BasesAreListedByNameAndADuplicateIsFoundExceptUnderItsOwnID()
        Dim list As DataTable = NewTable(3)
        Dim id As Long = LoadNewBaseID()
        ' Only base 1 is shipped, so the next ID is one past the highest: 2.
        Assert.Equal(2L, id)
        InsertBase(id, "Acrylic")
        LoadBasesToGrid(list)
        ' Listing is by name: "Acrylic" sorts before "Base 1", so the new base is row 0; column 2
        ' holds the name and column 0 the ID.
        Assert.Equal(New Object() {"Acrylic", "Base 1"}, Column(list, 2))
        Assert.Equal(New Object() {2, 1}, Column(list, 0))

        ' IsBaseNameSaved gives the ID of a base with that name other than the one passed, or 0;
        ' an own ID of 0 (a new base) finds Acrylic itself, while passing Acrylic's ID leaves no
        ' other match.
        Assert.Equal(id, IsBaseNameSaved("Acrylic", 0))
        Assert.Equal(0L, IsBaseNameSaved("Acrylic", id))

        UpdateBaseName(id, "Zinc")
        LoadBasesToGrid(list)
        ' After the rename the order flips, since "Zinc" sorts after "Base 1".
        Assert.Equal(New Object() {"Base 1", "Zinc"}, Column(list, 2))

        DeleteBase(id)
        LoadBasesToGrid(list)
        Assert.Equal(1, list.Rows.Count)
        Assert.False(cmError)
    End Sub

    <Fact>
    Public Sub SeriesAreListedWithTheirBaseAndTheComboHoldsOnlyTheBasesSeries()
        Dim list As DataTable = NewTable(5)
        Dim combo As New ImageComboBoxEdit
        InsertBase(2, "Acrylic")
        Dim id As Long = LoadNewSerieID()
        InsertSerie(id, "Matt", 2)
        ' "Series 1" is series 1, so checked while editing series 2 it is found under ID 1; Matt
        ' checked under its own ID finds nothing.
        Assert.Equal(1L, IsSerieNameSaved("Series 1", id))
        Assert.Equal(0L, IsSerieNameSaved("Matt", id))

        LoadSeriesToGrid(list)
        Assert.Equal(New Object() {2, 2, "Matt", "Acrylic", 2}, list.Rows(0).ItemArray)

        ' Only the series of base 2 go in, so the combo holds Matt alone, with its ID as the item
        ' value.
        AddRelatedSeriesToCombo(combo, 2)
        Assert.Equal(1, combo.Properties.Items.Count)
        Assert.Equal(2, combo.Properties.Items(0).Value)

        ' Renaming also moves the series to another base.
        UpdateSerieName(id, "Matt", 1)
        AddRelatedSeriesToCombo(combo, 2)
        ' The count drops from 1 to 0, so each fill empties the combo first rather than adding to
        ' what it holds.
        Assert.Equal(0, combo.Properties.Items.Count)
        AddRelatedSeriesToCombo(combo, 1)
        ' Base 1 now has Series 1 and Matt.
        Assert.Equal(2, combo.Properties.Items.Count)

        ' Only recipes keep a base from being deleted; its series stays listed, with no base.
        UpdateSerieName(id, "Matt", 2)
        ' Matt was moved back to base 2, so this deletes a base that a series still points to.
        DeleteBase(2)
        ' Answering returns the messages shown while the call runs; none comes up for a series
        ' whose base is gone.
        Assert.Empty(Answering("OK", Sub() LoadSeriesToGrid(list)))
        Assert.Equal(New Object() {"", "Base 1"}, Column(list, 3))
        ' The orphaned row shows an empty base name and base ID 0.
        Assert.Equal(New Object() {0, 1}, Column(list, 4))

        DeleteSerie(id)
        LoadSeriesToGrid(list)
        Assert.Equal(1, list.Rows.Count)
        Assert.False(cmError)
    End Sub

    <Fact>
    Public Sub GroupsAreReadIntoOneBasedArraysSortedByName()
        Dim count As Long = 0
        ' One-slot arrays; the load resizes them and fills from index 1, so slot 0 stays Nothing
        ' or 0 and two groups give arrays of length 3.
        Dim ids(0) As Long
        Dim names(0) As String
        Dim id As Long = LoadNewColorSerieID()
        InsertColorSerie(id, "Blues")
        ' "Group 1" is group 1: checked under the new ID it is found, under its own ID it is not.
        Assert.Equal(1L, IsColorSerieNameSaved("Group 1", id))
        Assert.Equal(0L, IsColorSerieNameSaved("Group 1", 1))
        UpdateColorSerieName(id, "Reds")

        LoadColorSeriesToArray(count, ids, names)
        Assert.Equal(2L, count)
        Assert.Equal(New String() {Nothing, "Group 1", "Reds"}, names)
        Assert.Equal(New Long() {0, 1, id}, ids)

        DeleteColorSerie(id)
        Dim list As DataTable = NewTable(3)
        LoadColorSeriesToGrid(list)
        Assert.Equal(1, list.Rows.Count)
        Assert.False(cmError)
    End Sub

    <Fact>
    Public Sub ComponentsStartAtOneAndAreFoundByCode()
        Dim list As DataTable = NewTable(5)
        Dim code As String = "", name As String = ""
        ' MAX over the empty table is NULL, which gives 1.
        Assert.Equal(1L, LoadNewComponentID())
        ' The density goes in as text; the blank one for Black reads back as 0.0, a Double like
        ' 1.25.
        InsertComponent(1, "W", "White", "1.25")
        InsertComponent(LoadNewComponentID(), "K", "Black", "")

        LoadComponentsToGrid(list)
        Assert.Equal(New Object() {2, 2, "Black", "K", 0.0}, list.Rows(0).ItemArray)
        Assert.Equal(New Object() {1, 1, "White", "W", 1.25}, list.Rows(1).ItemArray)

        ' Code K belongs to component 2, so checked while editing 1 it gives 2, and under 2 itself
        ' it gives 0.
        Assert.Equal(2L, IsComponentCodeSaved("K", 1))
        Assert.Equal(0L, IsComponentCodeSaved("K", 2))

        UpdateComponent(2, "B", "Black", "1.8")
        ' GetComponentInfo fills code and name by reference and returns True only when the ID is
        ' found.
        Assert.True(GetComponentInfo(2, code, name))
        Assert.Equal("B", code)

        DeleteComponent(2)
        Assert.False(GetComponentInfo(2, code, name))
        Assert.False(cmError)
    End Sub

    <Fact>
    Public Sub ARecipeIsSavedListedLoadedUpdatedAndDeletedAndCountsAsUse()
        ' Whole seconds only, since the date is stored as general-date text and read back with
        ' CDate, which keeps no fractions of a second.
        Dim saved As New DateTime(2026, 3, 4, 5, 6, 7)
        Dim list As DataTable = NewTable(6)
        Dim rows As DataTable = NewTable(6)
        Dim combo As New ImageComboBoxEdit
        InsertComponent(1, "W", "White", "1.5")
        InsertComponent(2, "K", "Black", "1.8")
        Assert.Equal(1L, LoadNewFormulaID())
        ' Both recipe tables start empty, so MAX is NULL and each next ID is 1.
        Assert.Equal(1L, LoadNewFormulaDetID())
        InsertFormulaMain(1, "1001", 1, 1, 1, saved)
        InsertFormulaDetail(1, 1, 1, "60.5")
        ' Recipe 1 is 60.5 parts W and 39.5 parts K.
        InsertFormulaDetail(LoadNewFormulaDetID(), 1, 2, "39.5")

        ' The names come through the nested joins and the date written as text reads as a Date.
        LoadRecipesToGrid(list)
        ' The row holds the ID, base, series and group names, the number and the date.
        Assert.Equal(New Object() {1, "Base 1", "Series 1", "Group 1", "1001", saved}, list.Rows(0).ItemArray)

        Dim group As New ImageComboBoxEdit
        Dim number As New TextEdit
        Dim baseID As Long, seriID As Long
        AddColorSeriesToCombo(group)
        ' The number, the group selection and baseID and seriID (both by reference) come from the
        ' saved recipe, and rows gets one row per detail; the last value of each detail row is a
        ' Long, unlike the Integer IDs before it.
        LoadSavedRecipe(1, group, number, New ImageComboBoxEdit, New ImageComboBoxEdit, rows, baseID, seriID)
        Assert.Equal("1001", number.Text)
        ' The group combo holds only Group 1, so index 0 is selected.
        Assert.Equal(0, group.SelectedIndex)
        Assert.Equal(New Long() {1, 1}, New Long() {baseID, seriID})
        Assert.Equal(New Object() {2, 2, "K", "Black", 39.5, 2L}, rows.Rows(1).ItemArray)

        AddRelatedFormulaNoToCombo(combo, 1, 1, 1)
        Assert.Equal(1, combo.Properties.Items(0).Value)
        Assert.Equal(1L, IsFormulaSaved("1001", 1, 1, 1, 0))
        Assert.Equal(0L, IsFormulaSaved("1001", 1, 1, 1, 1))

        ' The one recipe puts base 1, series 1, group 1 and component K in use, which is what
        ' keeps them from being deleted.
        Assert.True(IsBaseNameUsed(1))
        Assert.True(IsSerieNameUsed(1))
        Assert.True(IsColorSerieNameUsed(1))
        Assert.True(IsComponentUsed(2))

        ' Written and read again under a culture whose general date differs.
        Dim culture As CultureInfo = Thread.CurrentThread.CurrentCulture
        Thread.CurrentThread.CurrentCulture = New CultureInfo("tr-TR")
        ' Both the write and the read run inside the Try so they share the culture, and Finally
        ' restores it for whatever runs next on this thread.
        Try
            ' Forty days later also changes the month, so the date text differs in more than the
            ' day.
            UpdateFormulaMain(1, "1002", 1, 1, 1, saved.AddDays(40))
            LoadRecipesToGrid(list)
            Assert.Equal(saved.AddDays(40), list.Rows(0)(5))
        Finally
            Thread.CurrentThread.CurrentCulture = culture
        End Try

        UpdateFormulaDetail(1, 1, 1, "50")
        ' Detail 2 was K's only row.
        DeleteRecipeDetailRow(2)
        Dim view As DataTable = NewTable(5)
        ShowRecipeToGrid(1, view, 1)
        Assert.Equal(1, view.Rows.Count)
        ' The single row left is W at 50 with its density 1.5.
        Assert.Equal(New Object() {"W", "White", 50.0, 1, 1.5}, view.Rows(0).ItemArray)
        ' With its only detail row gone, K is no longer in use.
        Assert.False(IsComponentUsed(2))

        ' The details go before the main row they belong to.
        DeleteRecipeDetails(1)
        DeleteRecipeMain(1)
        LoadRecipesToGrid(list)
        Assert.Equal(0, list.Rows.Count)
        ' With no recipe left, base 1 is no longer in use.
        Assert.False(IsBaseNameUsed(1))
        Assert.False(cmError)
    End Sub

End Class
