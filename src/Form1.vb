''' <summary>
''' Main window. Its menu opens each editor; an editor that is already open, as its flag tells,
''' is brought to the front instead of opening twice.
''' </summary>
Public Class Form1

    Private Sub MnuBooksToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuBooksToolStripMenuItem.Click
        If BooksOpen = True Then
            FormBooks.Activate()
        Else
            FormBooks.Show()
        End If
    End Sub

    Private Sub MnuElectronicsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuElectronicsToolStripMenuItem.Click
        If ElectronicOpen = True Then
            Electronics.Activate()
        Else
            Electronics.Show()
        End If
    End Sub

    Private Sub MnuCategoriesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuCategoriesToolStripMenuItem.Click
        If CategoriesOpen = True Then
            FormEditCategories.Activate()
        Else
            FormEditCategories.Show()
        End If
    End Sub

    Private Sub MnuProducersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuProducersToolStripMenuItem.Click
        If ProducersOpen = True Then
            FormProducers.Activate()
        Else
            FormProducers.Show()
        End If
    End Sub

End Class
