''' <summary>
''' Specification label templates, opened modally by Electronics btnLoadLibrary. Each template is
''' a file of ten lines in C:\Copywriter_data\electronic\library\, one line per label.
''' </summary>
Public Class AddDescr

    Private Sub AddDescr_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Call GetLibrary()
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' GetLibrary empties the list after a save; that leaves the labels as they are.
        If ComboBox1.SelectedIndex > -1 Then
            Call LoadLibrary()
            ' SaveLibrary takes this name as it stands while the template exists, so a save
            ' rewrites the picked template.
            TextBox11.Text = ComboBox1.Text
        End If
    End Sub

    Private Sub btnSaveLibrary_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveLibrary.Click
        Call SaveLibrary()
    End Sub

    Private Sub btnAddDescr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddDescr.Click
        Call AddDescrLBL()
    End Sub

End Class
