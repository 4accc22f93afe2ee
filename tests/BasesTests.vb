''' <summary>
''' The bases screen (frmBases) where DataRoutinesTests doesn't already hold it: a rename onto
''' another base's name, the first ID after the last base is gone, and the screen's texts
''' following the language switch.
''' </summary>
Public Class BasesTests

    <Fact>
    Public Sub ARenameOntoAnotherBasesNameIsFoundAndAnEmptyTableStartsAgainAtOne()
        UseDataCopy()
        ' The shipped base is 1; with it gone the next ID must not be 0, which frmBases reads as
        ' new-base mode.
        DeleteBase(1)
        Assert.Equal(1L, LoadNewBaseID())
        InsertBase(1, "Acrylic")
        InsertBase(LoadNewBaseID(), "Zinc")

        ' Editing Zinc (ID 2) with Acrylic's name names Acrylic as the duplicate.
        Assert.Equal(1L, IsBaseNameSaved("Acrylic", 2))
    End Sub

    <Fact>
    Public Sub SetStringsRelabelsTheOpenBasesScreenByItsTags()
        UseDataCopy()
        ReDim lang(128)
        For i As Integer = 1 To 128
            lang(i) = "L" & i
        Next
        Dim main As New frmMain()
        Dim screen As New frmBases()
        acikFormSayisi = 1
        ReDim acikForm(1)
        acikForm(1) = screen
        Try
            main.SetStrings()
            Assert.Equal(New String() {"L17", "L12 :", "L10", "L11", "L13", "L14", "L15", "L16"},
                         New String() {screen.Label2.Text, screen.Label1.Text, screen.cmdNew.Text, screen.cmdEdit.Text,
                                       screen.cmdSave.Text, screen.cmdPrint.Text, screen.cmdClose.Text, screen.cmdDelete.Text})
            ' The hidden state labels carry no Tag and keep their values.
            Assert.Equal("0", screen.lblOldName.Text)
        Finally
            acikFormSayisi = 0
            ReDim acikForm(1)
            screen.Dispose()
            main.Dispose()
        End Try
    End Sub

End Class
