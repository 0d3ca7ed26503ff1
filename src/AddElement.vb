''' <summary>
''' New / edit part dialog, opened modally by Electronics btnNew and btnEdit. TextBox1 to TextBox7
''' hold the seven grid columns, ComboBox1 the main type and ComboBox2 the sub type; the indexes
''' are what the ListOpenCat1 and ListOpenCat2 filters search in record lines 9 and 10.
''' </summary>
Public Class AddElement

    Private Sub AddElement_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Load runs on every ShowDialog of the default instance (also under Mono), so each opening
        ' sets the boxes anew.
        On Error Resume Next

        ' ComboBox1 takes the items of ListOpenCat1, so both lists give the same index for a type.
        ComboBox1.Items.Clear()
        ComboBox2.Items.Clear()
        For Each item In Electronics.ListOpenCat1.Items
            ComboBox1.Items.Add(item)
        Next

        If NewRecord = True Then
            TextBox1.Text = ""
            TextBox2.Text = ""
            TextBox3.Text = ""
            TextBox4.Text = ""
            TextBox5.Text = ""
            TextBox6.Text = ""
            TextBox7.Text = ""
        Else
            ' The open part, as DataRead3 read it. Selecting ComboBox1 fills ComboBox2 through
            ' LoadSubType1 before the sub type is selected.
            TextBox1.Text = dgvOne
            TextBox2.Text = dgvTwo
            TextBox3.Text = dgvThree
            TextBox4.Text = dgvFour
            TextBox5.Text = dgvFive
            TextBox6.Text = dgvSix
            TextBox7.Text = dgvSeven
            ComboBox1.SelectedIndex = ReadCat013
            ComboBox2.SelectedIndex = ReadCat023
        End If

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Call LoadSubType1()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ReadCat013 = ComboBox1.SelectedIndex
        ReadCat023 = ComboBox2.SelectedIndex
        Call EditArticlesAndSave()
    End Sub

End Class
