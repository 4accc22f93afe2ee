''' <summary>
''' The series screen (frmSeries) where DataRoutinesTests doesn't already hold it: saving with no
''' base to belong to.
''' </summary>
Public Class SeriesTests

    <Fact>
    Public Sub WithNoBaseLeftANewSeriesIsRefusedAndNotSaved()
        UseDataCopy()
        ReDim lang(128)
        lang(20) = "blank"
        DeleteBase(1)
        Using screen As New frmSeries()
            Assert.Equal(New String() {"blank"}, Answering("Yes",
                Sub()
                    screen.Show()
                    screen.txtBaseName.Text = "Matt"
                    screen.cmdSave.PerformClick()
                End Sub).ToArray())
        End Using
        Assert.Equal(0L, IsSerieNameSaved("Matt", 0))
    End Sub

End Class
