Imports System.Globalization
Imports System.Threading

''' <summary>
''' The rules that the recipe row dialog (frmEditRecipe) rests on: the amount as typed through
''' DecPress and read through ChangeCommaToSystem, the code and name lists matched by PaintID, and
''' GetComponentInfo, which gives the row its code and name.
''' </summary>
Public Class RecipeRowRulesTests

    ''' <summary>Types the keys one by one as the amount box does, and reads the amount as OK does.</summary>
    Private Shared Function TypedAmount(ByVal keys As String) As Single
        Dim typed As String = ""
        Dim key As Char
        For Each key In keys
            If Not IsNumeric(key) Then key = DecPress(key, typed)
            If key <> ChrW(0) Then typed &= key
        Next
        Return CSng(ChangeCommaToSystem(Trim(typed)))
    End Function

    <Fact>
    Public Sub TypedAmountsReadInEitherCultureAndOnlyNumbersAboveZeroRemain()
        Dim saved As CultureInfo = Thread.CurrentThread.CurrentCulture
        Try
            Thread.CurrentThread.CurrentCulture = New CultureInfo("tr-TR")
            Assert.Equal(12.5!, TypedAmount("12.5"))
            ' The second separator and the letter are dropped while typing.
            Assert.Equal(1.25!, TypedAmount("1,2x,5"))
            ' A lone minus is no number: it reads 0, which OK refuses.
            Assert.Equal(0!, TypedAmount("-"))
            Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US")
            Assert.Equal(12.5!, TypedAmount("12,5"))
            Assert.Equal(-3!, TypedAmount("-3"))
        Finally
            Thread.CurrentThread.CurrentCulture = saved
        End Try
    End Sub

    <Fact>
    Public Sub CodeAndNameListsAreSortedApartButMatchByPaintID()
        TestDatabase.UseDataCopy()
        InsertComponent(1, "A2", "Zinc White", "1")
        InsertComponent(2, "B1", "Amber", "1")

        Dim cmbCode As New DevExpress.XtraEditors.ImageComboBoxEdit
        Dim cmbName As New DevExpress.XtraEditors.ImageComboBoxEdit
        AddComponentCodesToImageCombos(cmbCode)
        AddComponentNamesToImageCombos(cmbName)

        Assert.Equal("A2", cmbCode.Properties.Items.Item(0).Description)
        Assert.Equal(1L, CLng(cmbCode.Properties.Items.Item(0).Value.ToString))
        Assert.Equal("Amber", cmbName.Properties.Items.Item(0).Description)
        Assert.Equal(2L, CLng(cmbName.Properties.Items.Item(0).Value.ToString))
        Assert.Equal(1L, CLng(cmbName.Properties.Items.Item(1).Value.ToString))
    End Sub

    <Fact>
    Public Sub GetComponentInfoGivesTheTrimmedCodeAndNameOrKeepsTheCallersValues()
        TestDatabase.UseDataCopy()
        InsertComponent(7, "K01 ", "Black ", "1.2")

        Dim code As String = "x"
        Dim name As String = "y"
        Assert.True(GetComponentInfo(7, code, name))
        Assert.Equal("K01", code)
        Assert.Equal("Black", name)

        code = "x"
        name = "y"
        Assert.False(GetComponentInfo(8, code, name))
        Assert.Equal("x", code)
        Assert.Equal("y", name)
    End Sub

End Class
