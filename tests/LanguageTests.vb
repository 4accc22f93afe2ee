''' <summary>
''' The language database as the start-up and the language combo use it: the stored choice,
''' the highest text number and the texts of each language.
''' </summary>
Public Class LanguageTests

    ''' <summary>Loads every text of one language the way the start-up does.</summary>
    Private Sub LoadAll(ByVal langNo As Integer)
        langCount = GetMaxLangStrID()
        ReDim lang(langCount)
        Assert.True(LoadLanguage(langNo))
    End Sub

    <Fact>
    Public Sub StartsInTurkishAndTheSwitchToEnglishIsKept()
        UseLanguageCopy()

        Assert.Equal(1, GetLanguage())
        LoadAll(GetLanguage())
        Assert.Equal("RennonoMatcher ( v.", lang(1))
        Assert.Equal("@ Hakkında", lang(126))

        ' The next start reads the stored choice.
        SetLanguage(2)
        Assert.Equal(2, GetLanguage())
        LoadAll(GetLanguage())
        Assert.Equal("About @", lang(126))
        Assert.Equal("Color Group", lang(74))

        SetLanguage(1)
        Assert.Equal(1, GetLanguage())
    End Sub

    <Fact>
    Public Sub EveryTextFrom1To128HasBothLanguages()
        UseLanguageCopy()
        Assert.Equal(128L, GetMaxLangStrID())

        For langNo As Integer = 1 To 2
            LoadAll(langNo)
            For id As Integer = 1 To 128
                Assert.False(String.IsNullOrWhiteSpace(lang(id)), "language " & langNo & ", text " & id)
            Next
        Next
    End Sub

End Class
