''' <summary>
''' Opens each editor twice from the main menu and checks that there is one window per editor with
''' its open flag set; closing Electronics clears its flag so the menu can show it again.
''' </summary>
Public Class StartTests

    Public Sub New()
        Fresh()
    End Sub

    <Fact>
    Public Sub TheMainMenuOpensEachEditorOnceAndBringsAnOpenOneToTheFront()
        Forms.Form1.Show()
        Dim menu = {Forms.Form1.MnuBooksToolStripMenuItem, Forms.Form1.MnuElectronicsToolStripMenuItem, Forms.Form1.MnuCategoriesToolStripMenuItem, Forms.Form1.MnuProducersToolStripMenuItem}
        For Each item In menu
            item.PerformClick()
            item.PerformClick()
        Next
        Dim names = Application.OpenForms.Cast(Of Form)().Select(Function(f) f.Name).ToList()
        For Each editor In {"FormBooks", "Electronics", "FormEditCategories", "FormProducers"}
            Assert.Equal(1, names.Where(Function(n) n = editor).Count())
        Next
        Assert.True(BooksOpen And ElectronicOpen And CategoriesOpen And ProducersOpen)

        OnModal(Click("Yes"))
        ' Yes answers the close confirmation.
        Forms.Electronics.Close()
        Assert.False(ElectronicOpen)
        Forms.Form1.MnuElectronicsToolStripMenuItem.PerformClick()
        Assert.True(Forms.Electronics.Visible)
    End Sub

End Class
