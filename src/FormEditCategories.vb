''' <summary>
''' Edits a four-level category tree, where each level shows names in a ListBox and keeps matching
''' codes in a parallel ListCatCode list at the same indexes. Each level's add, move and remove
''' handlers change both lists together so that code and name stay paired by index. Double-clicking
''' a level-one to level-three name first points the code list at the same index, then calls the
''' next level's AddCategory routine. Removing an entry at level one, two or three deletes that
''' code's .dat file and empties every deeper level, since those lists held its descendants. Load
''' and close raise and lower the shared CategoriesOpen flag, and load refills level one through
''' GetDataListOne.
''' </summary>
Public Class FormEditCategories

    ''' <summary>
    ''' Adds a new level-one entry from TextBox1, and an empty box adds nothing.
    ''' </summary>
    Private Sub btnAdd1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd1.Click
        If Not TextBox1.Text = "" Then
            GenerateName()   ' code symbol
            ' symbolchr is read right after GenerateName runs, so the code list receives whatever
            ' value that call left there. The code and the name are appended in the same step, so
            ' the new code at index n of ListCatCode1 pairs with the new name at index n of
            ' ListBox1.
            ListCatCode1.Items.Add(symbolchr)
            ListBox1.Items.Add(TextBox1.Text)
            ' Clearing the box readies it for the next name and stops a second click from adding
            ' the same name again.
            TextBox1.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Same steps as the level-one add, using TextBox2, ListCatCode2 and ListBox2.
    ''' </summary>
    Private Sub btnAdd2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd2.Click
        If Not TextBox2.Text = "" Then
            GenerateName()   ' code symbol
            ListCatCode2.Items.Add(symbolchr)
            ListBox2.Items.Add(TextBox2.Text)
            TextBox2.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Same steps as the level-one add, for level three.
    ''' </summary>
    Private Sub btnAdd3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd3.Click
        If Not TextBox3.Text = "" Then
            GenerateName()   ' code symbol
            ListCatCode3.Items.Add(symbolchr)
            ListBox3.Items.Add(TextBox3.Text)
            TextBox3.Text = ""
        End If
    End Sub

    ' to create category  articles and category
    Private Sub ListBox1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox1.DoubleClick
        ' Copies the name's index to the code list, so AddCategoryTwo runs while ListCatCode1
        ' points at the code that belongs to the double-clicked name.
        ListCatCode1.SelectedIndex = ListBox1.SelectedIndex
        If Not ListBox1.Text = "" Then
            ' Runs only when a name is selected, because ListBox1.Text is empty when there is no
            ' selection.
            AddCategoryTwo()
        End If
    End Sub

    ' to save  data
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Saving is skipped while level one is empty. Each save button checks its own level's
        ' count in the same way.
        If ListBox1.Items.Count > 0 Then
            SaveCat01()
        End If
    End Sub

    Private Sub ListBox2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox2.DoubleClick
        ListCatCode2.SelectedIndex = ListBox2.SelectedIndex
        If Not ListBox2.Text = "" Then
            AddCategoryThree()
        End If
    End Sub

    Private Sub FormEditCategories_FormClosed(ByVal sender As Object, _
                                      ByVal e As FormClosedEventArgs) _
                                      Handles MyBase.FormClosed
        ' Lowered on close so that CategoriesOpen is True only while this form is open.
        CategoriesOpen = False ' get control on this form
    End Sub

    Private Sub FormEditCategories_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Raised before the reload so the flag is already True while level one is being filled.
        CategoriesOpen = True ' get control on this form
        '
        GetDataListOne() ' reload data
    End Sub

  
    Private Sub btnSave2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave2.Click
        If ListBox2.Items.Count > 0 Then
            SaveCat02()
        End If
    End Sub

    Private Sub btnSave3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave3.Click
        If ListBox3.Items.Count > 0 Then
            SaveCat03()
        End If
    End Sub

    ' swich category places
    Private Sub btnUpp1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpp1.Click
        ' With On Error Resume Next, any statement below that throws is skipped and execution
        ' continues with the next statement.
        On Error Resume Next
        Dim insertAt As Integer
        ' ---------------------------- Swich name places
        ListCatCode1.SelectedIndex = ListBox1.SelectedIndex '  ls1 - 2
        '
        If ListBox1.SelectedIndex > 0 Then
            ' Moving up inserts a copy one place above. The original then sits two places below
            ' the copy, and that entry is the one removed. Example: A,B,C with C selected: insert
            ' at 1 gives A,C,B,C, remove at 3 gives A,C,B, then select 1.
            insertAt = ListBox1.SelectedIndex - 1
            ListBox1.Items.Insert(insertAt, ListBox1.SelectedItem)
            ListBox1.Items.RemoveAt(insertAt + 2)
            ListBox1.SelectedIndex = insertAt
        End If
        ' ----------------  swich code names 
        If ListCatCode1.SelectedIndex > 0 Then
            ' The code list is moved with the same insert-then-remove steps. Its selection was
            ' copied from ListBox1 before the names moved, so it still points at the code's old
            ' index and ends one place higher, in line with its name.
            insertAt = ListCatCode1.SelectedIndex - 1
            ListCatCode1.Items.Insert(insertAt, ListCatCode1.SelectedItem)
            ListCatCode1.Items.RemoveAt(insertAt + 2)
            ListCatCode1.SelectedIndex = insertAt
        End If
    End Sub

    ''' <summary>
    ''' Moves the selected level-one entry down one place in both lists. The check below leaves the
    ''' last entry where it is.
    ''' </summary>
    Private Sub btnDown1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDown1.Click
        On Error Resume Next
        Dim insertAt As Integer
        ' ---------------------------- Swich name places
        ListCatCode1.SelectedIndex = ListBox1.SelectedIndex '  ls1 - 2
        '
        If ListBox1.SelectedIndex < ListBox1.Items.Count - 1 Then
            ' The copy goes in two places ahead because the original, which sits before it, is
            ' removed next. Example: A,B,C with A selected: insert at 2 gives A,B,A,C, removing
            ' index 0 gives B,A,C, and index 1 is then selected.
            insertAt = ListBox1.SelectedIndex + 2
            ListBox1.Items.Insert(insertAt, ListBox1.SelectedItem)
            ' Inserting after the selection does not shift it, so SelectedIndex still points at
            ' the original entry, and that entry is the one removed.
            ListBox1.Items.RemoveAt(ListBox1.SelectedIndex)
            ListBox1.SelectedIndex = insertAt - 1
        End If
        ' ----------------  swich code names 
        If ListCatCode1.SelectedIndex < ListCatCode1.Items.Count - 1 Then
            ' The code list repeats the same steps from its own index, which was copied from
            ' ListBox1 before the names moved, so both lists keep the same order.
            insertAt = ListCatCode1.SelectedIndex + 2
            ListCatCode1.Items.Insert(insertAt, ListCatCode1.SelectedItem)
            ListCatCode1.Items.RemoveAt(ListCatCode1.SelectedIndex)
            ListCatCode1.SelectedIndex = insertAt - 1
        End If
    End Sub

    ''' <summary>
    ''' Same as the level-one double-click, but for level three, and it calls AddCategoryFour.
    ''' </summary>
    Private Sub ListBox3_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox3.DoubleClick
        ListCatCode3.SelectedIndex = ListBox3.SelectedIndex
        If Not ListBox3.Text = "" Then
            AddCategoryFour()
        End If
    End Sub

    ''' <summary>
    ''' Level-two version of the move up, with the same insert-above-then-remove steps on ListBox2
    ''' and ListCatCode2.
    ''' </summary>
    Private Sub btnUpp2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpp2.Click
        On Error Resume Next
        Dim insertAt As Integer
        ' ---------------------------- Swich name places
        ListCatCode2.SelectedIndex = ListBox2.SelectedIndex '  ls1 - 2
        '
        If ListBox2.SelectedIndex > 0 Then
            insertAt = ListBox2.SelectedIndex - 1
            ListBox2.Items.Insert(insertAt, ListBox2.SelectedItem)
            ListBox2.Items.RemoveAt(insertAt + 2)
            ListBox2.SelectedIndex = insertAt
        End If
        ' ----------------  swich code names 
        If ListCatCode2.SelectedIndex > 0 Then
            insertAt = ListCatCode2.SelectedIndex - 1
            ListCatCode2.Items.Insert(insertAt, ListCatCode2.SelectedItem)
            ListCatCode2.Items.RemoveAt(insertAt + 2)
            ListCatCode2.SelectedIndex = insertAt
        End If
    End Sub

   
    ''' <summary>
    ''' Level-three version of the move up.
    ''' </summary>
    Private Sub btnUpp3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpp3.Click
        On Error Resume Next
        Dim insertAt As Integer
        ' ---------------------------- Swich name places
        ListCatCode3.SelectedIndex = ListBox3.SelectedIndex '  ls1 - 2
        '
        If ListBox3.SelectedIndex > 0 Then
            insertAt = ListBox3.SelectedIndex - 1
            ListBox3.Items.Insert(insertAt, ListBox3.SelectedItem)
            ListBox3.Items.RemoveAt(insertAt + 2)
            ListBox3.SelectedIndex = insertAt
        End If
        ' ----------------  swich code names 
        If ListCatCode3.SelectedIndex > 0 Then
            insertAt = ListCatCode3.SelectedIndex - 1
            ListCatCode3.Items.Insert(insertAt, ListCatCode3.SelectedItem)
            ListCatCode3.Items.RemoveAt(insertAt + 2)
            ListCatCode3.SelectedIndex = insertAt
        End If
    End Sub

    ''' <summary>
    ''' Level-four version of the move up, which works on ListBox4 and ListCatCode4.
    ''' </summary>
    Private Sub btnUpp4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpp4.Click
        On Error Resume Next
        Dim insertAt As Integer
        ' ---------------------------- Swich name places
        ListCatCode4.SelectedIndex = ListBox4.SelectedIndex '  ls1 - 2
        '
        If ListBox4.SelectedIndex > 0 Then
            insertAt = ListBox4.SelectedIndex - 1
            ListBox4.Items.Insert(insertAt, ListBox4.SelectedItem)
            ListBox4.Items.RemoveAt(insertAt + 2)
            ListBox4.SelectedIndex = insertAt
        End If
        ' ----------------  swich code names 
        If ListCatCode4.SelectedIndex > 0 Then
            insertAt = ListCatCode4.SelectedIndex - 1
            ListCatCode4.Items.Insert(insertAt, ListCatCode4.SelectedItem)
            ListCatCode4.Items.RemoveAt(insertAt + 2)
            ListCatCode4.SelectedIndex = insertAt
        End If
    End Sub

    ''' <summary>
    ''' Level-two version of the move down, which inserts two places ahead and removes the original.
    ''' </summary>
    Private Sub btnDown2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDown2.Click
        On Error Resume Next
        Dim insertAt As Integer
        ' ---------------------------- Swich name places
        ListCatCode2.SelectedIndex = ListBox2.SelectedIndex '  ls1 - 2
        '
        If ListBox2.SelectedIndex < ListBox2.Items.Count - 1 Then
            insertAt = ListBox2.SelectedIndex + 2
            ListBox2.Items.Insert(insertAt, ListBox2.SelectedItem)
            ListBox2.Items.RemoveAt(ListBox2.SelectedIndex)
            ListBox2.SelectedIndex = insertAt - 1
        End If
        ' ----------------  swich code names 
        If ListCatCode2.SelectedIndex < ListCatCode2.Items.Count - 1 Then
            insertAt = ListCatCode2.SelectedIndex + 2
            ListCatCode2.Items.Insert(insertAt, ListCatCode2.SelectedItem)
            ListCatCode2.Items.RemoveAt(ListCatCode2.SelectedIndex)
            ListCatCode2.SelectedIndex = insertAt - 1
        End If
    End Sub

  
    ''' <summary>
    ''' Level-three version of the move down.
    ''' </summary>
    Private Sub btnDown3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDown3.Click
        On Error Resume Next
        Dim insertAt As Integer
        ' ---------------------------- Swich name places
        ListCatCode3.SelectedIndex = ListBox3.SelectedIndex '  ls1 - 2
        '
        If ListBox3.SelectedIndex < ListBox3.Items.Count - 1 Then
            insertAt = ListBox3.SelectedIndex + 2
            ListBox3.Items.Insert(insertAt, ListBox3.SelectedItem)
            ListBox3.Items.RemoveAt(ListBox3.SelectedIndex)
            ListBox3.SelectedIndex = insertAt - 1
        End If
        ' ----------------  swich code names 
        If ListCatCode3.SelectedIndex < ListCatCode3.Items.Count - 1 Then
            insertAt = ListCatCode3.SelectedIndex + 2
            ListCatCode3.Items.Insert(insertAt, ListCatCode3.SelectedItem)
            ListCatCode3.Items.RemoveAt(ListCatCode3.SelectedIndex)
            ListCatCode3.SelectedIndex = insertAt - 1
        End If
    End Sub

    ''' <summary>
    ''' Level-four version of the move down.
    ''' </summary>
    Private Sub btnDown4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDown4.Click
        On Error Resume Next
        Dim insertAt As Integer
        ' ---------------------------- Swich name places
        ListCatCode4.SelectedIndex = ListBox4.SelectedIndex '  ls1 - 2
        '
        If ListBox4.SelectedIndex < ListBox4.Items.Count - 1 Then
            insertAt = ListBox4.SelectedIndex + 2
            ListBox4.Items.Insert(insertAt, ListBox4.SelectedItem)
            ListBox4.Items.RemoveAt(ListBox4.SelectedIndex)
            ListBox4.SelectedIndex = insertAt - 1
        End If
        ' ----------------  swich code names 
        If ListCatCode4.SelectedIndex < ListCatCode4.Items.Count - 1 Then
            insertAt = ListCatCode4.SelectedIndex + 2
            ListCatCode4.Items.Insert(insertAt, ListCatCode4.SelectedItem)
            ListCatCode4.Items.RemoveAt(ListCatCode4.SelectedIndex)
            ListCatCode4.SelectedIndex = insertAt - 1
        End If
    End Sub

    ''' <summary>
    ''' Same steps as the level-one add, for level four.
    ''' </summary>
    Private Sub btnAdd4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd4.Click
        If Not TextBox4.Text = "" Then
            GenerateName()   ' code symbol
            ListCatCode4.Items.Add(symbolchr)
            ListBox4.Items.Add(TextBox4.Text)
            TextBox4.Text = ""
        End If
    End Sub

    '  remove item
    Private Sub btnRemove3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove3.Click
        On Error Resume Next     ' to handle any exeptions if any
        ' Needs a selected name. Nothing is removed unless the user answers Yes to the prompt that
        ' names the entry.
        If Not ListBox3.Text = "" Then
            Select Case MsgBox("Да се изтрие ли категория " & ListBox3.Text & " ?", _
                               MsgBoxStyle.YesNo)
                Case MsgBoxResult.Yes
                    ' The code list is pointed at the matching index first, because the file name
                    ' and the code entry to remove both come from ListCatCode3.Text.
                    ListCatCode3.SelectedIndex = ListBox3.SelectedIndex
                    ' The category's data file is named after its code, in the fixed categories
                    ' folder with a .dat extension. It is deleted only if it exists, so a code
                    ' that was never saved still removes cleanly.
                    If System.IO.File.Exists("C:\Copywriter_data\categories\" & ListCatCode3.Text & ".dat") Then
                        My.Computer.FileSystem.DeleteFile("C:\Copywriter_data\categories\" & ListCatCode3.Text & ".dat")
                    End If
                    ' The code is removed before the name. ListBox3.SelectedIndex is still read
                    ' from the untouched name list, so it points at the matching name.
                    ListCatCode3.Items.Remove(ListCatCode3.SelectedItem)
                    ListBox3.Items.RemoveAt(ListBox3.SelectedIndex)
                    ' Level four held the children of the removed level-three entry, so its names,
                    ' codes and item text are cleared.
                    ListBox4.Items.Clear() ' to clear subcategory
                    ListCatCode4.Items.Clear() '
                    txtCatItems4.Text = "" ' empty items
                Case MsgBoxResult.No
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Level-two removal follows the same steps as level three, but clears both levels three and
    ''' four.
    ''' </summary>
    Private Sub btnRemove2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove2.Click
        On Error Resume Next     ' to handle any exeptions if any
        If Not ListBox2.Text = "" Then
            Select Case MsgBox("Да се изтрие ли категория " & ListBox2.Text & " ?", _
                               MsgBoxStyle.YesNo)
                Case MsgBoxResult.Yes
                    ' Points the code list at the selected name's index before the file path is
                    ' built from ListCatCode2.Text.
                    ListCatCode2.SelectedIndex = ListBox2.SelectedIndex
                    If System.IO.File.Exists("C:\Copywriter_data\categories\" & ListCatCode2.Text & ".dat") Then
                        My.Computer.FileSystem.DeleteFile("C:\Copywriter_data\categories\" & ListCatCode2.Text & ".dat")
                    End If
                    ListCatCode2.Items.Remove(ListCatCode2.SelectedItem)
                    ListBox2.Items.RemoveAt(ListBox2.SelectedIndex)
                    ' Levels three and four belonged to the removed level-two entry, so they are
                    ' cleared.
                    ListBox3.Items.Clear() ' to clear subcategory
                    ListCatCode3.Items.Clear() '
                    txtCatItems3.Text = "" ' empty items
                    ListBox4.Items.Clear()
                    ListCatCode4.Items.Clear()
                    txtCatItems4.Text = ""
                Case MsgBoxResult.No
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Level-one removal follows the same pattern and empties every lower level.
    ''' </summary>
    Private Sub btnRemove1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove1.Click
        On Error Resume Next     ' to handle any exeptions if any
        If Not ListBox1.Text = "" Then
            Select Case MsgBox("Да се изтрие ли категория " & ListBox1.Text & " ?", _
                               MsgBoxStyle.YesNo)
                Case MsgBoxResult.Yes
                    ListCatCode1.SelectedIndex = ListBox1.SelectedIndex
                    ' Deletes only the removed entry's own .dat file. The lists below are just
                    ' cleared from the screen.
                    If System.IO.File.Exists("C:\Copywriter_data\categories\" & ListCatCode1.Text & ".dat") Then
                        My.Computer.FileSystem.DeleteFile("C:\Copywriter_data\categories\" & ListCatCode1.Text & ".dat")
                    End If
                    ListCatCode1.Items.Remove(ListCatCode1.SelectedItem)
                    ListBox1.Items.RemoveAt(ListBox1.SelectedIndex)
                    ' The deeper levels showed descendants of the removed entry, so they are
                    ' emptied along with their codes and item text.
                    ListBox2.Items.Clear() ' to clear subcategory
                    ListCatCode2.Items.Clear() '
                    txtCatItems2.Text = "" ' empty items
                    ListBox3.Items.Clear()
                    ListCatCode3.Items.Clear()
                    txtCatItems3.Text = ""
                    ListBox4.Items.Clear()
                    ListCatCode4.Items.Clear()
                    txtCatItems4.Text = ""
                Case MsgBoxResult.No
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Level four is the deepest level. Removing there deletes no file and clears no other list,
    ''' and only the paired code and name are taken out.
    ''' </summary>
    Private Sub btnRemove4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove4.Click
        On Error Resume Next     ' to handle any exeptions if any
        If Not ListBox4.Text = "" Then
            Select Case MsgBox("Да се изтрие ли категория " & ListBox4.Text & " ?", _
                               MsgBoxStyle.YesNo)
                Case MsgBoxResult.Yes
                    ListCatCode4.SelectedIndex = ListBox4.SelectedIndex
                    ' The code is matched by the name's index and removed first, as in the other
                    ' levels.
                    ListCatCode4.Items.Remove(ListCatCode4.SelectedItem)
                    ListBox4.Items.RemoveAt(ListBox4.SelectedIndex)
                Case MsgBoxResult.No
            End Select
        End If
    End Sub

    Private Sub btnSave4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave4.Click
        If ListBox4.Items.Count > 0 Then
         ' Runs only when level four has entries, as with the other save buttons.
         SaveCat04()   ' save data
        End If
    End Sub

    Private Sub ListBox1_MouseDown(ByVal sender As Object, _
                   ByVal e As System.Windows.Forms.MouseEventArgs) _
                   Handles ListBox1.MouseDown
        ' A right-click attaches this level's own menu to the list, so each list's rename command
        ' knows its level.
        If e.Button = MouseButtons.Right Then
            ListBox1.ContextMenuStrip = ContextMenuStrip1
        End If
    End Sub

    Private Sub ListBox2_MouseDown(ByVal sender As Object, _
                ByVal e As System.Windows.Forms.MouseEventArgs) _
                Handles ListBox2.MouseDown
        If e.Button = MouseButtons.Right Then
            ' Level-two menu, attached on right-click as for level one.
            ListBox2.ContextMenuStrip = ContextMenuStrip2
        End If
    End Sub

    Private Sub ListBox3_MouseDown(ByVal sender As Object, _
                ByVal e As System.Windows.Forms.MouseEventArgs) _
                Handles ListBox3.MouseDown
        If e.Button = MouseButtons.Right Then
            ' Level-three menu, attached on right-click.
            ListBox3.ContextMenuStrip = ContextMenuStrip3
        End If
    End Sub

    Private Sub ListBox4_MouseDown(ByVal sender As Object, _
                ByVal e As System.Windows.Forms.MouseEventArgs) _
                 Handles ListBox4.MouseDown
        If e.Button = MouseButtons.Right Then
            ' Level-four menu, attached on right-click.
            ListBox4.ContextMenuStrip = ContextMenuStrip4
        End If
    End Sub
    ' - --------- rename items

    Private Sub RenameCat1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RenameCat1ToolStripMenuItem.Click
        ' Rename needs a selected name at this level.
        If Not ListBox1.Text = "" Then
            ' The level is stored as the string "1" in the shared RenameItem before the modal
            ' dialog opens, so it is already set while FormRename is shown.
            RenameItem = "1"
            FormRename.ShowDialog()
        End If
    End Sub

    Private Sub RenameCat2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RenameCat2ToolStripMenuItem.Click
        If Not ListBox2.Text = "" Then
            ' Stores "2" for a rename started from level two.
            RenameItem = "2"
            FormRename.ShowDialog()
        End If
    End Sub

    Private Sub RenameCat3ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RenameCat3ToolStripMenuItem.Click
        If Not ListBox3.Text = "" Then
            ' Stores "3" for a rename started from level three.
            RenameItem = "3"
            FormRename.ShowDialog()
        End If
    End Sub

    Private Sub RenameCat4ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RenameCat4ToolStripMenuItem.Click
        If Not ListBox4.Text = "" Then
            ' Stores "4" for a rename started from level four, then opens the same dialog modally.
            RenameItem = "4"
            FormRename.ShowDialog()
        End If
    End Sub
End Class
