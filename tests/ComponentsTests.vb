''' <summary>
''' The components screen (frmComponents) where DataRoutinesTests doesn't already hold it: the
''' density rule of Save.
''' </summary>
Public Class ComponentsTests

    <Fact>
    Public Sub AZeroDensityIsRefusedAndAnyOtherIsSavedWithTheName()
        UseDataCopy()
        ReDim lang(128)
        lang(63) = "zero"
        lang(66) = "new?"
        Using screen As New frmComponents()
            screen.Show()
            screen.txtCode.Text = "W"
            screen.txtBaseName.Text = "White"
            screen.txtDensity.Text = "0"
            Assert.Equal(New String() {"zero"}, Answering("Yes", Sub() screen.cmdSave.PerformClick()).ToArray())
            screen.txtDensity.Text = "1.5"
            Assert.Equal(New String() {"new?"}, Answering("Yes", Sub() screen.cmdSave.PerformClick()).ToArray())
        End Using
        Assert.Equal(1L, IsComponentCodeSaved("W", 0))
    End Sub

End Class
