''' <summary>
''' Drives the form for adding, editing, searching and browsing electronic components, and hands
''' each user action to shared routines such as GetDatFiles3, LoadByCat, SearchInEl and
''' SaveArticlesMainData3. To filter, the code first sets the shared values options and
''' SearchElectronic, then calls GetDatFiles3 and then LoadByCat, and that order must be kept.
''' Several handlers reset the same text boxes, check boxes and category lists and clear
''' NameopenedF3, which btnEdit_Click checks before it opens AddElement. New sets NewRecord to True
''' and Edit sets it to False, each just before AddElement is shown modally.
''' </summary>
Public Class Electronics

    Private Sub Electronics_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Any error in the prompt is ignored. Yes lets the form close and clears ElectronicOpen.
        ' No cancels the close, so the flag stays True.
        On Error Resume Next
        Select Case MsgBox("Желаете ли да затворите Добавяне / Редактиране на Електронни Компоненти ?", vbYesNo + MsgBoxStyle.Question, "Copywriter")
            Case MsgBoxResult.Yes
                e.Cancel = False
                ElectronicOpen = False
            Case MsgBoxResult.No
                e.Cancel = True
        End Select
    End Sub

    ''' <summary>
    ''' The form sets ElectronicOpen to True while it is open. It also starts with no component
    ''' opened (NameopenedF3 False) before it fills the search criteria and the main category list.
    ''' </summary>
    Private Sub Electronics_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ElectronicOpen = True
        Call SetGridViewer()
        Call GetDatFiles3()

        NameopenedF3 = False

        ' The order of these items is what the search keeps: btnSearch_Click copies the selected
        ' index straight into options. For example, "Производител" (manufacturer) at index 2 gives
        ' options 2.
        criterion3.Items.Add("Артикул /име/")
        criterion3.Items.Add("Складово наименование")
        criterion3.Items.Add("Производител")
        criterion3.Items.Add("Каталожен номер")
        criterion3.Items.Add("Партида")
        criterion3.Items.Add("Наличност")
        criterion3.Items.Add("Цена")

        criterion3.SelectedIndex = 0

        Call LoadMainTypes()

    End Sub

    ''' <summary>
    ''' DataRead3 runs on every cell click. After it, the whole row of the current cell is
    ''' highlighted, so the row is shown as selected even when a single cell was clicked.
    ''' </summary>
    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        Call DataRead3()

        ' The RowCount guard keeps the code from reading CurrentCell when the grid is empty.
        If DataGridView1.RowCount > 0 Then
            DataGridView1.ClearSelection()
            DataGridView1.Rows(DataGridView1.CurrentCell.RowIndex).Selected = True
        End If

    End Sub

    Private Sub BrowseCover_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowseCover.Click

        OpenFileDialog1.Title = "Избери снимка"
        OpenFileDialog1.Filter = "jpeg files (*.jpg)|*.jpg|png files (*.png)|*.png"
        ' The dialog result is ignored, so ImageOpen3 runs even after Cancel. On OK, the FileOk
        ' handler has already put the chosen path in txtPicCover while the dialog was still open.
        OpenFileDialog1.ShowDialog()
        Call ImageOpen3()

    End Sub

    Private Sub RemoveCover_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveCover.Click

        ' DeletePicture3 is called only when a picture path is set.
        If Not txtPicCover.Text = "" Then
            Call DeletePicture3()
        End If

    End Sub

    Private Sub ListOpenCat1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListOpenCat1.SelectedIndexChanged

        ' Index 0 is the "no category" entry. It clears the detail fields and the sub-category
        ' lists and marks no component as opened, but the lbl captions stay, unlike in
        ' btnShowAll_Click.
        If Me.ListOpenCat1.SelectedIndex = 0 Then
            ' Once On Error Resume Next runs, it covers the rest of this procedure, including the
            ' calls below the If.
            On Error Resume Next
            Me.PictureBox1.Image = Nothing
            Me.txt01.Text = ""
            Me.txt02.Text = ""
            Me.txt03.Text = ""
            Me.txt04.Text = ""
            Me.txt05.Text = ""
            Me.txt06.Text = ""
            Me.txt07.Text = ""
            Me.txt08.Text = ""
            Me.txt09.Text = ""
            Me.txt10.Text = ""
            Me.txtPicCover.Text = ""
            Me.txtDataSheet.Text = ""
            Me.CheckBox1.Checked = False
            Me.CheckBox2.Checked = False
            NameopenedF3 = False
            Call GetDatFiles3()
            ListCategory1.Items.Clear()
            ListCategory2.Items.Clear()
            ListCategory3.Items.Clear()
        End If

        ' LoadSubType1 runs for every selection, including index 0.
        Call LoadSubType1()

        If Me.ListOpenCat1.SelectedIndex > 0 Then
            ' A main-category filter uses options 9, with the category's list index as the search
            ' value.
            SearchElectronic = Me.ListOpenCat1.SelectedIndex
            options = 9
            Call GetDatFiles3()
            Call LoadByCat()
        End If

    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click

        ' The search criterion's index is copied into options one to one (0 to 6). Any other index
        ' leaves options unchanged from the last filter.
        Select Case criterion3.SelectedIndex
            Case 0
                options = 0
            Case 1
                options = 1
            Case 2
                options = 2
            Case 3
                options = 3
            Case 4
                options = 4
            Case 5
                options = 5
            Case 6
                options = 6
        End Select

        ' Search1 and Search2 are reset before every search, and the search runs only when the
        ' search box has text.
        Search1 = False
        Search2 = False

        If Not Me.txtSearchElectronic.Text = "" Then
            SearchElectronic = Me.txtSearchElectronic.Text
            Call GetDatFiles3()
            Call LoadByCat()
            Call SearchInEl()
        End If

    End Sub

    Private Sub ListOpenCat2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListOpenCat2.SelectedIndexChanged

        ' The guard tests the top-level list, not this one, so a sub-category filter (options 10)
        ' only applies once a main category is chosen, and it lists only parts of that category.
        If Me.ListOpenCat1.SelectedIndex > 0 Then
            ' The search value joins both indices with a slash. For example, main index 3 and sub
            ' index 2 give "3/2".
            SearchElectronic = Me.ListOpenCat1.SelectedIndex & "/" & Me.ListOpenCat2.SelectedIndex
            options = 10
            Call GetDatFiles3()
            Call LoadByCat()
        End If

    End Sub

    ''' <summary>
    ''' Resets every label, field, check box and category list and marks no component as opened.
    ''' GetDatFiles3 is then called with the options and SearchElectronic that are still set.
    ''' </summary>
    Private Sub btnShowAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowAll.Click
        On Error Resume Next
        Me.PictureBox1.Image = Nothing
        Me.lbl01.Text = ""
        Me.lbl02.Text = ""
        Me.lbl03.Text = ""
        Me.lbl04.Text = ""
        Me.lbl05.Text = ""
        Me.lbl06.Text = ""
        Me.lbl07.Text = ""
        Me.lbl08.Text = ""
        Me.lbl09.Text = ""
        Me.lbl10.Text = ""
        Me.txt01.Text = ""
        Me.txt02.Text = ""
        Me.txt03.Text = ""
        Me.txt04.Text = ""
        Me.txt05.Text = ""
        Me.txt06.Text = ""
        Me.txt07.Text = ""
        Me.txt08.Text = ""
        Me.txt09.Text = ""
        Me.txt10.Text = ""
        Me.txtPicCover.Text = ""
        Me.txtDataSheet.Text = ""
        Me.CheckBox1.Checked = False
        Me.CheckBox2.Checked = False
        NameopenedF3 = False
        Call GetDatFiles3()
        ListCategory1.Items.Clear()
        ListCategory2.Items.Clear()
        ListCategory3.Items.Clear()

    End Sub

    ''' <summary>
    ''' Clears the form the same way as btnShowAll_Click, then opens AddElement modally with
    ''' NewRecord True.
    ''' </summary>
    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click

        Me.PictureBox1.Image = Nothing
        Me.lbl01.Text = ""
        Me.lbl02.Text = ""
        Me.lbl03.Text = ""
        Me.lbl04.Text = ""
        Me.lbl05.Text = ""
        Me.lbl06.Text = ""
        Me.lbl07.Text = ""
        Me.lbl08.Text = ""
        Me.lbl09.Text = ""
        Me.lbl10.Text = ""
        Me.txt01.Text = ""
        Me.txt02.Text = ""
        Me.txt03.Text = ""
        Me.txt04.Text = ""
        Me.txt05.Text = ""
        Me.txt06.Text = ""
        Me.txt07.Text = ""
        Me.txt08.Text = ""
        Me.txt09.Text = ""
        Me.txt10.Text = ""
        Me.txtPicCover.Text = ""
        Me.txtDataSheet.Text = ""
        Me.CheckBox1.Checked = False
        Me.CheckBox2.Checked = False
        NameopenedF3 = False
        Call GetDatFiles3()
        ListCategory1.Items.Clear()
        ListCategory2.Items.Clear()
        ListCategory3.Items.Clear()

        NewRecord = True
        AddElement.ShowDialog()

    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click

        ' Delete checks ListFind, while edit checks NameopenedF3, which marks an opened or saved part.
        If Not ListFind.Text = "" Then
            Call DeleteElectronics()
        Else
            MsgBox("Няма избран компонент!", MsgBoxStyle.Critical, "Copywriter")
        End If

    End Sub

    Private Sub btnSaveElectronic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveElectronic.Click
        ' Stat2 runs first so that readf and Reg2 are current. Saving happens only when they are
        ' equal. Otherwise a web page is opened and an information message is shown instead.
        Call Stat2()
        If readf - Reg2 = 0 Then
            Call SaveArticlesMainData3()
        Else
            On Error Resume Next
            Dim gotoweb As String = "http://www.author.example/copywriter.html"
            Process.Start(gotoweb)
            MsgBox("Това е демо версия !" & vbCrLf & vbCrLf & "Как да закупите Copywriter, вижте на:" & vbCrLf & "www.author.example/copywriter.html" & vbCrLf & "или пишете на e-mail: sales@author.example", MsgBoxStyle.Information, "Copywriter")
        End If

    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click

        ' Editing needs an opened component. The same modal dialog as New is used, but with
        ' NewRecord False.
        If NameopenedF3 = True Then
            NewRecord = False
            AddElement.ShowDialog()
        Else
            MsgBox("Няма избран компонент за редактиране!", MsgBoxStyle.Critical, "Copywriter")
        End If

    End Sub

    Private Sub BrowsePDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowsePDF.Click
        OpenFileDialog2.Title = "Избери PDF, DOCX файл"
        OpenFileDialog2.Filter = "PDF files (*.pdf)|*.pdf|docx files (*.docx)|*.docx|TXT files (*.txt)|*.txt"
        ' The chosen path reaches txtDataSheet only through OpenFileDialog2_FileOk, so Cancel
        ' leaves the current link as it was.
        OpenFileDialog2.ShowDialog()
    End Sub

    Private Sub OpenFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk

        Dim fs As System.IO.Stream
        ' The stream is opened only to check that the chosen file can be read. It is closed at
        ' once, and only the file name is kept.
        fs = OpenFileDialog1.OpenFile()
        txtPicCover.Text = OpenFileDialog1.FileName

        If (fs IsNot Nothing) Then
            fs.Close()
        End If
    End Sub

    Private Sub OpenFileDialog2_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog2.FileOk

        Dim fs As System.IO.Stream
        fs = OpenFileDialog2.OpenFile()
        txtDataSheet.Text = OpenFileDialog2.FileName

        If (fs IsNot Nothing) Then
            fs.Close()
        End If
    End Sub

    Private Sub RemovePDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemovePDF.Click
        On Error Resume Next
        ' Only Yes clears the data-sheet link. No leaves it unchanged.
        Select Case MsgBox("Да се премахне ли линк към техническа спецификация ?", vbYesNo)
            Case MsgBoxResult.Yes
                Me.txtDataSheet.Text = ""
            Case MsgBoxResult.No

        End Select

    End Sub

    Private Sub btnLoadLibrary_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadLibrary.Click
        AddDescr.ShowDialog()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Call OpenAppFile()
    End Sub

    ''' <summary>
    ''' Colours are reset only when the box is emptied. A non-empty box keeps whatever colours it
    ''' already has.
    ''' </summary>
    Private Sub txtSearchElectronic_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearchElectronic.TextChanged
        If txtSearchElectronic.Text = "" Then
            txtSearchElectronic.ForeColor = Color.Black
            txtSearchElectronic.BackColor = Color.White 'change the textbox cover back to normal
        End If
    End Sub

    Private Sub MnuCopyElectronicsPicsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuCopyElectronicsPicsToolStripMenuItem.Click
        Call MovePics3()
    End Sub
End Class
