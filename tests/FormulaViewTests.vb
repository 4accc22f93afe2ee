''' <summary>
''' The formula view (frmShowFormula, the start screen): a saved formula shown for an amount and
''' unit, litres divided by each component's density.
''' </summary>
Public Class FormulaViewTests

    <Fact>
    Public Sub ShowScalesTheFormulaToTheAmountAndDividesLitresByDensity()
        UseDataCopy()
        ' The texts are sized to 128 and left empty; only the numbers are checked here.
        ReDim lang(128)
        InsertComponent(1, "A", "Amber", "0.8")
        InsertComponent(2, "B", "Blue", "1.5")
        InsertFormulaMain(1, "1001", 1, 1, 1, Now)
        InsertFormulaDetail(1, 1, 1, "40")
        InsertFormulaDetail(2, 1, 2, "60")
        KeepingRegistryValues("Software\Jalviren\Rennono",
            Sub()
                Using view As New frmShowFormula()
                    view.Show()
                    view.txtAmount.Text = "300"
                    view.cmbUnit.SelectedIndex = 2
                    view.cmdShow.PerformClick()
                    ' Amount 300 at 40 and 60 percent gives 120 and 180; with unit 2 each is
                    ' divided by density: 120 / 0.8 = 150 and 180 / 1.5 = 120, held as Single.
                    Assert.Equal(New Object() {150.0!, 120.0!}, New Object() {view.dsRecipe.Rows(0)(3), view.dsRecipe.Rows(1)(3)})

                    view.cmbUnit.SelectedIndex = 0
                    ' Changing the unit alone recomputes, without another click: unit 0 shows the
                    ' plain 120 and 180.
                    Assert.Equal(New Object() {120.0!, 180.0!}, New Object() {view.dsRecipe.Rows(0)(3), view.dsRecipe.Rows(1)(3)})
                End Using
            End Sub, "DefAmount", "DefUnit")
    End Sub

    <Fact>
    Public Sub ABaseWithoutSeriesListsNoNumberAtTheStartOrWhenChosen()
        UseDataCopy()
        ReDim lang(128)
        ' Sorts before Base 1, so the view starts with it.
        InsertBase(2, "Acrylic")
        InsertFormulaMain(1, "1001", 1, 1, 1, Now)
        Using view As New frmShowFormula()
            view.Show()
            Assert.Equal(0, view.cmbNo.Properties.Items.Count)
            ' Index 1 is Base 1, whose series holds formula 1001.
            view.cmbBase.SelectedIndex = 1
            Assert.Equal("1001", view.cmbNo.Text)
            view.cmbBase.SelectedIndex = 0
            Assert.Equal(0, view.cmbNo.Properties.Items.Count)
            ' With no number to show, the Show button is hidden.
            Assert.False(view.cmdShow.Visible)
        End Using
    End Sub

End Class
