''' <summary>
''' What runs through the main window (frmMain) as the program joins them: a screen brought
''' back with its button, and the window size saved at Exit for the next start.
''' </summary>
Public Class MainWindowTests

    Public Sub New()
        UseDataCopy()
        ReDim lang(128)
        acikFormSayisi = 0
        ' Each test starts with no screen open in the main window's list.
        ReDim acikForm(1)
    End Sub

    <Fact>
    Public Sub ALoadedFormulaKeepsItsSeriesWhenTheRecipesScreenIsBroughtBack()
        InsertBase(2, "Base 2")
        InsertSerie(2, "Series 2A", 2)
        InsertSerie(3, "Series 2B", 2)
        InsertComponent(1, "W", "White", "1")
        ' The formula points to Series 2B (ID 3), not the first series of base 2, so a screen that
        ' fell back to the first series would show Series 2A.
        InsertFormulaMain(1, "1001", 1, 2, 3, Now)
        InsertFormulaDetail(1, 1, 1, "100")
        KeepingRegistryValues("Software\Anadolu\Rennono",
            Sub()
                Using main As New frmMain()
                    main.Show()
                    main.cmdRecipes.PerformClick()
                    ' aktifForm holds the screen the button has just opened.
                    Dim screen As frmRecipes = CType(aktifForm, frmRecipes)
                    screen.vvFormulas.FocusedRowHandle = 0
                    screen.cmdEdit.PerformClick()
                    Assert.Equal("Series 2B", screen.cmbSerie.Text)

                    main.cmdComponents.PerformClick()
                    main.cmdRecipes.PerformClick()
                    ' The button brings back the same screen object, still showing the loaded
                    ' formula's series.
                    Assert.Equal("Series 2B", screen.cmbSerie.Text)
                End Using
            End Sub, "MainW")
    End Sub

    <Fact>
    Public Sub TheSizeSavedAtExitIsTheSizeOfTheNextStart()
        KeepingRegistryValues("Software\Anadolu\Rennono",
            Sub()
                Dim first As New frmMain()
                first.Show()
                ' In Normal state the size set here is the one saved on Close.
                first.WindowState = Windows.Forms.FormWindowState.Normal
                first.Size = New Drawing.Size(1010, 640)
                first.Close()

                Using second As New frmMain()
                    second.Show()
                    ' The second window reads the saved size at start, so Exit must have written
                    ' it.
                    Assert.Equal(New Drawing.Size(1010, 640), second.Size)
                End Using
            End Sub, "MainW")
    End Sub

End Class
