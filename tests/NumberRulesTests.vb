Imports System.Globalization
Imports System.Threading

''' <summary>
''' The number rules of mdProcedures that the editors, the formula view and the import rest on,
''' under a culture with "," as the decimal separator (Turkish) and one with "." (English).
''' </summary>
Public Class NumberRulesTests

    ''' <summary>
    ''' Sets the thread culture only while check runs, restoring it even when an assert fails.
    ''' </summary>
    Private Shared Sub InCulture(ByVal name As String, ByVal check As Action)
        Dim saved As CultureInfo = Thread.CurrentThread.CurrentCulture
        Thread.CurrentThread.CurrentCulture = New CultureInfo(name)
        Try
            check()
        Finally
            Thread.CurrentThread.CurrentCulture = saved
        End Try
    End Sub

    <Fact>
    Public Sub ChangeCommaToSystemKeepsOnlyTheLastSeparatorAsTheCultures()
        InCulture("tr-TR", Sub()
                               ' The last separator is taken as the decimal one and the others are
                               ' dropped: "1.234,5" and "1,234.5" both give 1234 and a half,
                               ' written with tr-TR's ",".
                               Assert.Equal("1234,5", ChangeCommaToSystem("1.234,5"))
                               Assert.Equal("1234,5", ChangeCommaToSystem("1,234.5"))
                               ' Empty or non-numeric text gives "0".
                               Assert.Equal("0", ChangeCommaToSystem(""))
                               Assert.Equal("0", ChangeCommaToSystem("abc"))
                           End Sub)
        ' Letters and spaces are dropped, the minus is kept and "," becomes en-US's ".".
        InCulture("en-US", Sub() Assert.Equal("-12.5", ChangeCommaToSystem("-12,5 kg")))
    End Sub

    <Fact>
    Public Sub ChangeCommaGivesValReadableNumbers()
        ' ChangeComma always writes ".", the only separator Val reads, whatever the culture.
        InCulture("tr-TR", Sub() Assert.Equal("1234.5", ChangeComma("1.234,5")))
        InCulture("en-US", Sub() Assert.Equal("1234.5", ChangeComma("1,234.5")))
        Assert.Equal("0", ChangeComma(""))
    End Sub

    <Fact>
    Public Sub DecPressAcceptsDigitsOneSeparatorBackspaceAndALeadingMinus()
        InCulture("tr-TR", Sub()
                               Assert.Equal("7"c, DecPress("7"c, "12"))
                               ' In tr-TR a typed "." becomes ",", the culture's separator.
                               Assert.Equal(","c, DecPress("."c, "12"))
                               ' A second separator is refused with ChrW(0).
                               Assert.Equal(ChrW(0), DecPress(","c, "12,5"))
                               Assert.Equal(ChrW(8), DecPress(ChrW(8), "12"))
                               ' A minus is taken only as the first character, into empty text.
                               Assert.Equal("-"c, DecPress("-"c, ""))
                               Assert.Equal(ChrW(0), DecPress("-"c, "12"))
                               Assert.Equal(ChrW(0), DecPress("x"c, "12"))
                           End Sub)
    End Sub

    <Fact>
    Public Sub ChangeStringReplacesEveryPlaceholderOfOneCharacter()
        Assert.Equal("Base X is used by X", ChangeString("Base @ is used by @", "@", "X"))
        ' The replacement may be longer than the placeholder, as when an apostrophe is doubled.
        Assert.Equal("a''b", ChangeString("a'b", "'", "''"))
        ' Text without the placeholder comes back unchanged.
        Assert.Equal("a@b", ChangeString("a@b", "@@", "X"))
    End Sub

End Class
