''' <summary>
''' Rename dialog of the category editor. It shows the selected name of level RenameItem
''' (FormEditCategories.ListBox1 to ListBox4) and writes the new name into the same row; the code
''' list is not touched, so the entry keeps its sub-level file. The change reaches disk on that
''' level's save.
''' </summary>
Public Class FormRename

    Private Sub FormRename_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A closed dialog is hidden, not disposed, but each ShowDialog loads it again, so the name
        ' shown is the one selected now.
        Select Case RenameItem
            Case "1"
                TextBox1.Text = FormEditCategories.ListBox1.Text
            Case "2"
                TextBox1.Text = FormEditCategories.ListBox2.Text
            Case "3"
                TextBox1.Text = FormEditCategories.ListBox3.Text
            Case "4"
                TextBox1.Text = FormEditCategories.ListBox4.Text
        End Select
        ' The box has the focus on each showing, its old name selected, ready to be typed over.
        Me.ActiveControl = TextBox1
        TextBox1.SelectAll()
    End Sub

    Private Sub btnRename_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRename.Click
        On Error Resume Next
        ' An empty name changes nothing.
        If Not TextBox1.Text = "" Then
            Select Case RenameItem
                Case "1"
                    FormEditCategories.ListBox1.Items(FormEditCategories.ListBox1.SelectedIndex) = TextBox1.Text
                Case "2"
                    FormEditCategories.ListBox2.Items(FormEditCategories.ListBox2.SelectedIndex) = TextBox1.Text
                Case "3"
                    FormEditCategories.ListBox3.Items(FormEditCategories.ListBox3.SelectedIndex) = TextBox1.Text
                Case "4"
                    FormEditCategories.ListBox4.Items(FormEditCategories.ListBox4.SelectedIndex) = TextBox1.Text
            End Select
        End If
        Me.Close()
    End Sub

End Class
