Imports System.Collections.Generic
Imports System.Data
Imports System.Globalization
Imports System.Linq
Imports System.Reflection
Imports System.Threading

''' <summary>
''' The import from CSV (frmImportCSV): reading a file into the listed rows and the arrays the
''' import reads, and the import itself, on a fresh data copy (one base, one series, one group
''' "Group 1").
''' </summary>
Public Class ImportCsvTests
    Implements IDisposable

    Private ReadOnly frm As frmImportCSV
    ''' <summary>
    ''' A file name unique to each instance, so tests do not share files; Dispose deletes it.
    ''' </summary>
    Private ReadOnly csvFile As String = Path.Combine(Path.GetTempPath(), "import-" & Guid.NewGuid().ToString("N") & ".csv")

    ''' <summary>Shows the dialog so its Load reads the local groups, as when the user opens it.</summary>
    Public Sub New()
        ' xUnit builds a new instance per test, so this and Dispose bracket each test with fresh
        ' data and a fresh dialog.
        UseDataCopy()
        ReDim lang(128)
        frm = New frmImportCSV()
        frm.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        frm.Close()
        frm.Dispose()
        File.Delete(csvFile)
    End Sub

    ''' <summary>One formula line: 39 fields, the unnamed slots left empty.</summary>
    Private Shared Function Line(ByVal head As String, ByVal codes As String(), ByVal names As String(), ByVal extra As String, ByVal percents As String(), ByVal extraPercent As String) As String
        ' The head gives the first six fields; codes, names and percents are each padded to ten
        ' slots, as New String(k) {} has k + 1 elements: two codes add New String(7) {}, eight
        ' blanks.
        Dim fields As New List(Of String)(head.Split(";"c))
        For Each part As String() In {codes, names}
            fields.AddRange(part)
            fields.AddRange(New String(9 - part.Length) {})
        Next
        ' The extra part is two fields (code and name), so ";" gives two blanks; the count is 6 +
        ' 10 + 10 + 2 + 10 + 1 = 39.
        fields.AddRange(extra.Split(";"c))
        fields.AddRange(percents)
        fields.AddRange(New String(9 - percents.Length) {})
        fields.Add(extraPercent)
        Return String.Join(";", fields)
    End Function

    Private Function Field(ByVal name As String) As Object
        ' Reads a private instance field of the dialog by reflection, for the arrays the import
        ' fills but does not expose.
        Return GetType(frmImportCSV).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm)
    End Function

    Private Function Read(ByVal ParamArray lines As String()) As Boolean
        File.WriteAllLines(csvFile, lines)
        Return frm.ReadCsvFile(csvFile)
    End Function

    <Fact>
    Public Sub EachLineBecomesACheckedRowAndFillsTheArraysAtItsOrderID()
        Dim saved As CultureInfo = Thread.CurrentThread.CurrentCulture
        ' Under a "," culture both "12,5" and "7.25" must read, so the file may use either
        ' separator.
        Thread.CurrentThread.CurrentCulture = New CultureInfo("tr-TR")
        Try
            Assert.True(Read(Line("11;5;Group 1;RAL 1000;Base X;2024-03-14 10:30", {"C1", "C2"}, {"Name 1", "Name 2"}, "T1;Trans 1", {"12,5", "7.25"}, "80"),
                             "",
                             Line("12;6;Other;N-2;Base Y;2024-03-15", {"C3"}, {"Name 3"}, ";", {"100"}, "")))
        Finally
            Thread.CurrentThread.CurrentCulture = saved
        End Try

        Assert.Equal(2, frm.dsFormulas.Rows.Count)
        Dim first As DataRow = frm.dsFormulas.Rows(0)
        ' The fields are 0, base, group, number, date, order ID 1, checked True, and ColSeriID 1
        ' for the local Group 1; the blank line between the lines is skipped, and a date without
        ' time reads as midnight.
        Assert.Equal(New Object() {0, "Base X", "Group 1", "RAL 1000", #3/14/2024 10:30:00 AM#, 1, True, 1}, first.ItemArray)
        ' A group not known here gets ColSeriID 0.
        Assert.Equal(New Object() {0, "Base Y", "Other", "N-2", #3/15/2024#, 2, True, 0}, frm.dsFormulas.Rows(1).ItemArray)

        ' The arrays are indexed (component slot, order ID) from 1; slot 3 of the first line was
        ' blank and reads 0.
        Dim percents As Single(,) = Field("impYuzde")
        Assert.Equal(12.5F, percents(1, 1))
        Assert.Equal(7.25F, percents(2, 1))
        Assert.Equal(0F, percents(3, 1))
        Assert.Equal(100.0F, percents(1, 2))
        Assert.Equal("C2", CType(Field("impCompKod"), String(,))(2, 1))
        Assert.Equal("Name 3", CType(Field("impCompAd"), String(,))(1, 2))
        Assert.Equal("T1", CType(Field("impTransBazKod"), String())(1))
        Assert.Equal("Trans 1", CType(Field("impTransBazAd"), String())(1))
        ' One entry per order ID from index 1, with slot 0 unused; the second line's blank extra
        ' percent reads 0.
        Assert.Equal(New Single() {0F, 80.0F, 0F}, CType(Field("impTransYuzde"), Single()))
        Assert.Equal("N-2", CType(Field("impRenkNo"), String())(2))
        ' The second field, "6", is the order's card ID, read as a Long.
        Assert.Equal(6L, CType(Field("impKartelaID"), Long())(2))
    End Sub

    <Fact>
    Public Sub ABaseWithoutSeriesIsRefusedAndTheChosenSeriesGetsTheFormulaAndItsNewComponents()
        lang(20) = "blank"
        lang(125) = "done"
        InsertBase(2, "Zinc")
        AddBasesToCombo(frm.cmbBase)
        ' Names sort "Base 1" then "Zinc", so index 1 is Zinc, which has no series.
        frm.cmbBase.SelectedIndex = 1
        Assert.True(Read(Line("1;1;Group 1;N-1;B;2024-03-14", {"C1", "C2"}, {"Red", "Blue"}, ";", {"40", "60"}, "")))
        ' The import reads the file named in this label.
        frm.lblFileName.Text = csvFile
        Assert.Equal(New String() {"blank"}, Answering("Yes", Sub() frm.cmdImport.PerformClick()).ToArray())
        ' Refused: the only message is lang(20), and the formula table is still empty.
        Assert.Equal(1L, LoadNewFormulaID())

        ' Base 1 has Series 1, so this import goes through.
        frm.cmbBase.SelectedIndex = 0
        frm.lblFileName.Text = csvFile
        Assert.Equal("done", Answering("Yes", Sub() frm.cmdImport.PerformClick()).Last())
        Assert.Equal(1L, IsFormulaSaved("N-1", 1, 1, 1, 0))
        ' The file's components are added in order, so C2 becomes component 2.
        Assert.Equal(2L, IsComponentCodeSaved("C2", 0))
    End Sub

    <Fact>
    Public Sub ALineThatDoesNotFitRefusesTheFileAndEmptiesTheList()
        Dim good As String = Line("1;1;Group 1;N-1;B;2024-03-14", {"C1"}, {"Name 1"}, ";", {"50"}, "")
        Assert.True(Read(good))
        Assert.Equal(1, frm.dsFormulas.Rows.Count)

        ' One field short (the extra percent missing).
        Assert.False(Read(good, good.Substring(0, good.LastIndexOf(";"c))))
        Assert.Equal(0, frm.dsFormulas.Rows.Count)

        Assert.True(Read(good))
        Assert.False(Read(good.Replace("2024-03-14", "not a date")))
        Assert.Equal(0, frm.dsFormulas.Rows.Count)

        ' A file without a formula reads, with nothing listed (cmdSelect_Click then says so).
        Assert.True(Read("", " "))
        Assert.Equal(0, frm.dsFormulas.Rows.Count)
    End Sub

End Class
