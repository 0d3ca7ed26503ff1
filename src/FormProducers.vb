''' <summary>
''' Maintains a list of producer names alongside a parallel list of generated codes, where the code
''' at an index in ListProdCode belongs to the name at the same index in ListProducer. Adding,
''' removing and moving each change both lists together. Removing and moving first copy
''' ListProducer's selected index into ListProdCode. Load sets the shared ProducersOpen flag and
''' fills the lists through OpenProducers, and FormClosed clears the flag.
''' </summary>
Public Class FormProducers

    Private Sub btnUpp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpp.Click
        On Error Resume Next
        ' Matching the code list's selection to the name list's selection lets the second block
        ' below move the code that belongs to the moved name.
        ListProdCode.SelectedIndex = ListProducer.SelectedIndex
        If ListProducer.SelectedIndex > 0 Then
            Dim d As Integer
            d = ListProducer.SelectedIndex
            ' A copy goes in one place up, which pushes the original to d + 1, where it is
            ' removed; from index 3 the copy lands at 2 and the original at 4 is deleted.
            ListProducer.Items.Insert(d - 1, ListProducer.SelectedItem)
            ListProducer.Items.RemoveAt(d + 1)
            ListProducer.SelectedIndex = d - 1
        End If
        If ListProdCode.SelectedIndex > 0 Then
            Dim d As Integer
            d = ListProdCode.SelectedIndex
            ListProdCode.Items.Insert(d - 1, ListProdCode.SelectedItem)
            ListProdCode.Items.RemoveAt(d + 1)
            ListProdCode.SelectedIndex = d - 1
        End If
    End Sub

    Private Sub btnDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDown.Click
        On Error Resume Next
        ListProdCode.SelectedIndex = ListProducer.SelectedIndex
        If ListProducer.SelectedIndex < ListProducer.Items.Count - 1 Then
            Dim d As Integer
            d = ListProducer.SelectedIndex
            ' The copy goes in two places ahead, past the next item, and the original at d is then
            ' removed; from index 2 the copy goes in at 4 and ends up at 3.
            ListProducer.Items.Insert(d + 2, ListProducer.SelectedItem)
            ListProducer.Items.RemoveAt(ListProducer.SelectedIndex)
            ListProducer.SelectedIndex = d + 1
        End If
        If ListProdCode.SelectedIndex < ListProdCode.Items.Count - 1 Then
            Dim d As Integer
            d = ListProdCode.SelectedIndex
            ListProdCode.Items.Insert(d + 2, ListProdCode.SelectedItem)
            ListProdCode.Items.RemoveAt(ListProdCode.SelectedIndex)
            ListProdCode.SelectedIndex = d + 1
        End If
    End Sub

    Private Sub btnAddProducer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddProducer.Click
        If TextBox1.Text = "" Then
            Exit Sub
        Else
            GenerateName()
            ' The code in symbolchr is added together with the name, so the new pair shares the
            ' last index of both lists; GenerateName runs first.
            ListProdCode.Items.Add(symbolchr)
            ListProducer.Items.Add(TextBox1.Text)
            TextBox1.Text = ""
        End If
    End Sub

    Private Sub btnRemoveProducer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveProducer.Click
        ' ListProducer.Text is empty when no producer is selected, which ends the handler.
        If ListProducer.Text = "" Then
            Exit Sub
        Else
            Select Case MsgBox("Да се изтрие ли фирма " & ListProducer.Text & " ?", MsgBoxStyle.YesNo)
                Case vbYes
                    ' Pointing the code list at the same index makes the matching code go with the
                    ' removed name.
                    ListProdCode.SelectedIndex = ListProducer.SelectedIndex
                    ListProdCode.Items.Remove(ListProdCode.SelectedItem)
                    ListProducer.Items.RemoveAt(ListProducer.SelectedIndex)
                Case vbNo
            End Select
        End If
    End Sub

    Private Sub btnSaveP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveP.Click
        ' The lists are written out only from this button; closing the form does not call
        ' SaveProducer.
        SaveProducer()
    End Sub

    Private Sub FormProducers_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ProducersOpen = False
    End Sub

    Private Sub FormProducers_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The flag is set before OpenProducers fills the lists, and it stays set until FormClosed
        ' clears it.
        ProducersOpen = True
        OpenProducers()
    End Sub

End Class
