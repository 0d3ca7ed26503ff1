''' <summary>
''' Window for adding, editing, searching and deleting book records, whose handlers mostly pass work
''' to shared routines such as GetDatFiles2, DataRead2, SaveArticlesMainData2 and DeleteBook. Load
''' fills the fixed dropdown choices, sets BooksOpen while the window is open and clears
''' NameopenedF2; New and Refresh blank every field and reset that flag again. Four pairs of
''' category lists are kept on matching indexes, and a double-click on one level loads the next
''' level. A chosen cover image path is kept in txtPicCover and shared with the image routines.
''' </summary>
Public Class FormBooks


    Private Sub FormBooks_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' BooksOpen is set True in Load, so while the window is open the flag is True and it
        ' returns to False only once the close has gone ahead.
        BooksOpen = False
    End Sub


    Private Sub FormBooks_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        On Error Resume Next
        ' YesNo allows only two results, so one of the two cases always decides; No cancels the
        ' close, leaving the form and BooksOpen unchanged.
        Select Case MsgBox("Желаете ли да затворите Добавяне / Редактиране на Книги ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Copywriter")

            Case MsgBoxResult.Yes
                e.Cancel = False

            Case MsgBoxResult.No
                e.Cancel = True

        End Select
    End Sub


    Private Sub FormBooks_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        GetDatFiles2()
        GetAllCategories2()
        NameopenedF2 = False
        BooksOpen = True


        txtLanguage.Items.Add("Български")
        txtLanguage.Items.Add("Руски")
        txtLanguage.Items.Add("Английски")
        txtLanguage.Items.Add("Немски")
        txtLanguage.Items.Add("Френски")
        txtLanguage.Items.Add("Испански")
        txtLanguage.Items.Add("Италиански")

        txtCover.Items.Add("меки")
        txtCover.Items.Add("твърди")

        criterion2.Items.Add("Книга/Заглавие")
        criterion2.Items.Add("Автор")
        criterion2.Items.Add("ИК")
        criterion2.Items.Add("ISBN")
        criterion2.Items.Add("Каталожен номер")
        criterion2.Items.Add("Страници")
        ' Index 0 makes the first criterion the default, so a search never starts with no
        ' criterion selected.
        criterion2.SelectedIndex = 0

        lblNoFile.Visible = False
        lblNoImg.Visible = False


    End Sub


    Private Sub btnSearchBook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchBook.Click


        ' An empty box ends the search at once, leaving the previous results and SearchBooks as
        ' they were.
        If txtSearchBook.Text = "" Then
            Exit Sub
        Else
            ' SearchBooks is set before the file list is reloaded and SearchInB runs, so the
            ' search sees the text just typed.
            SearchBooks = Me.txtSearchBook.Text

            GetDatFiles2()

            SearchInB()

        End If

    End Sub


    Private Sub btnRefreshBooks_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshBooks.Click
        ' With Resume Next a failing step is skipped and the rest of the reset still runs.
        On Error Resume Next

        PictureBox1.Image = Nothing

        txtBook.Text = ""
        txtAnotation.Text = ""
        txtPicCover.Text = ""
        txtAuthor.Text = ""
        txtPublisher.Text = ""
        txtLanguage.Text = ""
        txtYear.Text = ""
        txtISBN.Text = ""
        txtCatalojen.Text = ""
        txtPages.Text = ""
        txtCover.Text = ""
        txtWeight.Text = ""
        txtSize.Text = ""
        txtPrice.Text = ""
        ' The string "0" is converted to the numeric value zero by implicit conversion.
        txtAviable.Value = "0"
        AviableYes.Checked = False
        AviableNo.Checked = False

        GetDatFiles2()
        GetAllCategories2()

        ' Levels 2 to 4 are cleared but level 1 is not, so after a refresh the user browses again
        ' from the top level.
        ListOpenCat2.Items.Clear()
        ListCategory2.Items.Clear()
        ListOpenCat3.Items.Clear()
        ListCategory3.Items.Clear()
        ListOpenCat4.Items.Clear()
        ListCategory4.Items.Clear()

        NameopenedF2 = False

    End Sub


    Private Sub btnNewBook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewBook.Click

        ' Same reset as Refresh, except that NameopenedF2 is cleared before the lists are reloaded
        ' instead of after.
        On Error Resume Next

        PictureBox1.Image = Nothing

        txtBook.Text = ""
        txtAnotation.Text = ""
        txtPicCover.Text = ""
        txtAuthor.Text = ""
        txtPublisher.Text = ""
        txtLanguage.Text = ""
        txtYear.Text = ""
        txtISBN.Text = ""
        txtCatalojen.Text = ""
        txtPages.Text = ""
        txtCover.Text = ""
        txtWeight.Text = ""
        txtSize.Text = ""
        txtPrice.Text = ""
        txtAviable.Value = "0"
        AviableYes.Checked = False
        AviableNo.Checked = False

        NameopenedF2 = False

        GetDatFiles2()
        GetAllCategories2()

        ListOpenCat2.Items.Clear()
        ListCategory2.Items.Clear()
        ListOpenCat3.Items.Clear()
        ListCategory3.Items.Clear()
        ListOpenCat4.Items.Clear()
        ListCategory4.Items.Clear()

    End Sub


    Private Sub btnDeleteBook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteBook.Click

        ' Nothing is deleted unless BooksList shows a selected entry.
        If BooksList.Text = "" Then
            Exit Sub
        Else
            DeleteBook()
        End If

    End Sub


    Private Sub ListOpenCat1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListOpenCat1.DoubleClick

        ' Double-clicking a level loads the next one: level 1 uses GetCat022, level 2 GetCat032,
        ' level 3 GetCat042, and level 4 has no double-click handler.
        GetCat022()
    End Sub


    Private Sub ListOpenCat1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListOpenCat1.SelectedIndexChanged
        ' Each ListOpenCat list runs parallel to its ListCategory list, so item i in one matches
        ' item i in the other; this keeps the two on the same row.
        ListCategory1.SelectedIndex = ListOpenCat1.SelectedIndex
    End Sub


    Private Sub ListOpenCat2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListOpenCat2.DoubleClick
        GetCat032()
    End Sub


    Private Sub ListOpenCat2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListOpenCat2.SelectedIndexChanged
        ListCategory2.SelectedIndex = ListOpenCat2.SelectedIndex
    End Sub


    Private Sub ListOpenCat3_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListOpenCat3.DoubleClick
        GetCat042()
    End Sub


    Private Sub ListOpenCat3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListOpenCat3.SelectedIndexChanged
        ListCategory3.SelectedIndex = ListOpenCat3.SelectedIndex
    End Sub

    Private Sub ListOpenCat4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListOpenCat4.SelectedIndexChanged
        ListCategory4.SelectedIndex = ListOpenCat4.SelectedIndex
    End Sub


    Private Sub BooksList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles BooksList.DoubleClick
        DataRead2()
    End Sub


    Private Sub btnSaveBook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveBook.Click
        ' Stat2 runs first because the check below compares readf with Reg2. The record is saved
        ' only when they are equal; otherwise a web page is opened and an information message is
        ' shown.
        Stat2()

        If readf - Reg2 = 0 Then


            ' When neither radio button is checked, AviableCheck2 keeps whatever value it held
            ' before.
            If AviableYes.Checked = True Then
                AviableCheck2 = 1
            End If

            If AviableNo.Checked = True Then
                AviableCheck2 = 0
            End If

            If Not txtBook.Text = "" Then

                ' Both CR and LF become spaces, so the annotation is saved as one line; "a" CR LF
                ' "b" becomes "a  b" with two spaces.
                txtAnotation.Text = txtAnotation.Text.Replace(vbCr, " ")
                txtAnotation.Text = txtAnotation.Text.Replace(vbLf, " ")

                SaveArticlesMainData2()

            Else
                MsgBox("Въведете заглавие на книга ! Минимално изискване за създаване на запис.", vbInformation, "Copywriter")

            End If

        Else

            On Error Resume Next

            Dim metext As String

            metext = "http://www.vendor.example/copywriter.html"

            System.Diagnostics.Process.Start(metext)

            MsgBox("Това е демо версия !" & vbNewLine & vbNewLine & "Как да закупите Copywriter, вижте на:" & vbNewLine & "www.vendor.example/copywriter.html" & vbNewLine & "или пишете на e-mail: sales@vendor.example", vbInformation, "Copywriter")

        End If

    End Sub


    Private Sub BrowseCover_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowseCover.Click

        OpenFileDialog1.Title = "Избери снимка"
        OpenFileDialog1.Filter = "jpeg files (*.jpg)|*.jpg|png files (*.png)|*.png"
        ' The dialog result is ignored, so ImageOpen2 runs even after Cancel. In that case
        ' txtPicCover keeps its old path, because only FileOk changes it.
        OpenFileDialog1.ShowDialog()

        ImageOpen2()
    End Sub


    Private Sub RemoveCover_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveCover.Click

        If txtPicCover.Text = "" Then
            Exit Sub
        Else
            DeletePicture2()
        End If

    End Sub


    Private Sub PictureBox1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.DoubleClick

        ' Explorer is started only when the stored path names a file that exists, and that file is
        ' shown selected.
        If txtPicCover.Text <> "" Then

            path02 = txtPicCover.Text

            If System.IO.File.Exists(path02) = True Then

                Shell("explorer /select," & path02, AppWinStyle.NormalFocus)

            End If

        End If

    End Sub


    Private Sub OpenFileDialog1_FileOk(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk
        Dim fs As System.IO.Stream
        ' The stream is opened only so that it can be closed again; the record keeps the full file
        ' name, not the stream.
        fs = OpenFileDialog1.OpenFile()
        txtPicCover.Text = OpenFileDialog1.FileName
        If (fs IsNot Nothing) Then
            fs.Close()
        End If

    End Sub


    Private Sub txtPrice_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPrice.KeyPress
        ' Only codes 44 to 57 pass this first test: comma 44, hyphen 45, period 46, slash 47 and
        ' digits 48 to 57. Backspace is then allowed again and slash is blocked, so "12,50" can be
        ' typed but "1/2" cannot.
        If Asc(e.KeyChar) < 44 Or Asc(e.KeyChar) > 57 Then e.Handled = True
        If e.KeyChar = ControlChars.Back Then e.Handled = False
        If Asc(e.KeyChar) = 47 Then e.Handled = True
    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ExportBook()

    End Sub

    Private Sub MnuMovePics2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuMovePics2ToolStripMenuItem.Click

        MovePics2()

    End Sub

    Private Sub txtSearchBook_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearchBook.TextChanged

        ' When the box is emptied its colors go back to black on white, and any other color set on
        ' it is dropped.
        If txtSearchBook.Text = "" Then

            txtSearchBook.ForeColor = Color.Black
            txtSearchBook.BackColor = Color.White

        End If

    End Sub

End Class
