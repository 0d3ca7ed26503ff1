Imports System.IO

''' <summary>
''' Shared state and routines for the books form. Each routine follows its twin for the electronic
''' parts in Module3 (GetDatFiles3, SearchInEl, DataRead3, SaveArticlesMainData3 and so on).
''' </summary>
Module Module2

    Public CreateDate2 As String
    Public UpdDate2 As String
    Public ReadCat012 As String
    Public ReadCat022 As String
    Public ReadCat032 As String
    Public ReadCat042 As String
    Public path02 As String
    Public SaveFileName2 As String
    Public OpenedFileName2 As String
    ''' <summary>
    ''' True when the shown book was read from disk or has just been saved, so a save overwrites
    ''' OpenedFileName2. False means a save creates a new file.
    ''' </summary>
    Public NameopenedF2 As Boolean = False
    Public AviableCheck2 As String = 0
    Public BooksOpen As Boolean = False
    Public SearchBooks As String
    Public options2 As Integer
    Public filetocopy2 As String
    Public CountImage2 As String
    Public NewCopy2 As String
    Public savedata2 As String
    Public ExportTxtData As String

    Public Function GetDatFiles2() As Integer
        On Error Resume Next
        FormBooks.BooksList.Items.Clear()
        FormBooks.ListFiles.Items.Clear()
        FormBooks.ListFind.Items.Clear()
        FormBooks.ListBox1.Items.Clear()
        FormBooks.ListName.Items.Clear()

        ' The record line that SearchInB searches is the index of criterion2, since the searched
        ' fields are the first six lines in criterion2's order. Load lists the books before it
        ' fills criterion2, so no choice yet means the title.
        options2 = FormBooks.criterion2.SelectedIndex
        If options2 < 0 Then
            options2 = 0
        End If

        Dim folder As New DirectoryInfo("C:\Copywriter_data\books\")
        Dim listfil As FileInfo() = folder.GetFiles("*.dat")
        Dim file As FileInfo

        For Each file In listfil
            ' The bare file name is added: under Mono a FileInfo's text is its full path, which
            ' OpenData2 could not join to the folder path.
            FormBooks.ListFiles.Items.Add(file.Name)
        Next

        ShowAll2()

        FormBooks.ToolStripStatusLabel1.Text = "Всичко книги : " & FormBooks.ListFiles.Items.Count
        FormBooks.ToolStripStatusLabel2.Text = "Намерени :"

    End Function

    Function ShowAll2() As Integer

        For i = 0 To FormBooks.ListFiles.Items.Count - 1
            FormBooks.ListFiles.SelectedIndex = i
            OpenData2()
            ' Both lines are read before anything is added, so that a short record raises before
            ' the lists are changed and ListBox1, ListName, ListFind and BooksList keep one entry
            ' per book at the same index. DataRead2 and DeleteBook select ListFind by the index
            ' of BooksList.
            Dim getLine As String = FormBooks.txtOpenFiles.Lines(options2)
            Dim getTitle As String = FormBooks.txtOpenFiles.Lines(0)
            FormBooks.ListBox1.Items.Add(getLine)
            FormBooks.ListName.Items.Add(getTitle)
            FormBooks.ListFind.Items.Add(FormBooks.ListFiles.Text)
            FormBooks.BooksList.Items.Add(getTitle)
        Next

        FormBooks.txtOpenFiles.Text = ""

    End Function

    Function OpenData2() As Integer

        If File.Exists("C:\Copywriter_data\books\" & FormBooks.ListFiles.Text) = True Then
            Dim Chetch As New StreamReader("C:\Copywriter_data\books\" & FormBooks.ListFiles.Text)
            FormBooks.txtOpenFiles.Text = Chetch.ReadToEnd()
            Chetch.Close()
            FormBooks.txtOpenFiles.Select(0, 0)
        End If

    End Function

    Public Function SearchInB() As Integer

        FormBooks.txtOpenFiles.Text = ""
        FormBooks.BooksList.Items.Clear()
        FormBooks.ListFind.Items.Clear()

        On Error Resume Next

        For i As Integer = 0 To FormBooks.ListBox1.Items.Count - 1

            Dim getLine As String = FormBooks.ListBox1.Items(i)
            ' Both sides are lowered, so the match ignores case.
            If InStr(getLine.ToLower, SearchBooks.ToLower) Then
                FormBooks.ListFiles.SelectedIndex = i
                FormBooks.ListName.SelectedIndex = i
                FormBooks.ListFind.Items.Add(FormBooks.ListFiles.Text)
                FormBooks.BooksList.Items.Add(FormBooks.ListName.Text)
                FormBooks.txtSearchBook.ForeColor = Drawing.Color.Black
                FormBooks.txtSearchBook.BackColor = Drawing.Color.White
            Else
                ' The box turns red only while nothing has matched yet.
                If FormBooks.ListFind.Items.Count = 0 Then
                    FormBooks.txtSearchBook.ForeColor = Drawing.Color.White
                    FormBooks.txtSearchBook.BackColor = Drawing.Color.Tomato
                End If

            End If
            FormBooks.ToolStripStatusLabel2.Text = "Намерени : " & FormBooks.ListFind.Items.Count
        Next

    End Function

    Function DataRead2() As Integer

        On Error Resume Next

        ' A double click on the empty part of the list opens nothing.
        If FormBooks.BooksList.SelectedIndex < 0 Then
            Exit Function
        End If

        ' BooksList and ListFind are filled together, so the same index names the same book.
        FormBooks.ListFind.SelectedIndex = FormBooks.BooksList.SelectedIndex

        OpenedFileName2 = FormBooks.ListFind.Text

        FormBooks.txtOpenFiles.Text = ""
        If System.IO.File.Exists("C:\Copywriter_data\books\" & FormBooks.ListFind.Text) = True Then
            Dim Chetch As New StreamReader("C:\Copywriter_data\books\" & FormBooks.ListFind.Text)
            FormBooks.txtOpenFiles.Text = Chetch.ReadToEnd()
            Chetch.Close()
            FormBooks.txtOpenFiles.Select(0, 0)
        End If

        NameopenedF2 = True

        ' The record is 22 lines, in the order SaveArticlesMainData2 writes them.
        FormBooks.txtBook.Text = FormBooks.txtOpenFiles.Lines(0)
        FormBooks.txtAuthor.Text = FormBooks.txtOpenFiles.Lines(1)
        FormBooks.txtPublisher.Text = FormBooks.txtOpenFiles.Lines(2)
        FormBooks.txtISBN.Text = FormBooks.txtOpenFiles.Lines(3)
        FormBooks.txtCatalojen.Text = FormBooks.txtOpenFiles.Lines(4)
        FormBooks.txtPages.Text = FormBooks.txtOpenFiles.Lines(5)
        FormBooks.txtAnotation.Text = FormBooks.txtOpenFiles.Lines(6)
        FormBooks.txtPicCover.Text = FormBooks.txtOpenFiles.Lines(7)
        FormBooks.txtLanguage.Text = FormBooks.txtOpenFiles.Lines(8)
        FormBooks.txtYear.Text = FormBooks.txtOpenFiles.Lines(9)
        FormBooks.txtCover.Text = FormBooks.txtOpenFiles.Lines(10)
        FormBooks.txtWeight.Text = FormBooks.txtOpenFiles.Lines(11)
        FormBooks.txtSize.Text = FormBooks.txtOpenFiles.Lines(12)
        FormBooks.txtPrice.Text = FormBooks.txtOpenFiles.Lines(13)
        FormBooks.txtAviable.Value = Val(FormBooks.txtOpenFiles.Lines(14))

        AviableCheck2 = FormBooks.txtOpenFiles.Lines(15)

        ReadCat012 = FormBooks.txtOpenFiles.Lines(16)
        ReadCat022 = FormBooks.txtOpenFiles.Lines(17)
        ReadCat032 = FormBooks.txtOpenFiles.Lines(18)
        ReadCat042 = FormBooks.txtOpenFiles.Lines(19)

        FormBooks.ToolStripStatusLabel4.Text = FormBooks.txtOpenFiles.Lines(20)
        FormBooks.ToolStripStatusLabel6.Text = FormBooks.txtOpenFiles.Lines(21)

        FormBooks.AviableYes.Checked = False
        FormBooks.AviableNo.Checked = False

        ' Compared as text, so an empty value leaves both buttons cleared.
        If AviableCheck2 = "1" Then
            FormBooks.AviableYes.Checked = True
        End If

        If AviableCheck2 = "0" Then
            FormBooks.AviableNo.Checked = True
        End If

        ' The categories are chosen again level by level, as a user would: each stored code is
        ' selected in its level, which then opens the next one. A code that is no longer there
        ' leaves its level and the deeper ones without a choice.
        GetAllCategories2()
        FormBooks.ListCategory1.SelectedIndex = FormBooks.ListCategory1.Items.IndexOf(ReadCat012)
        FormBooks.ListOpenCat1.SelectedIndex = FormBooks.ListCategory1.SelectedIndex
        GetCat022()
        FormBooks.ListCategory2.SelectedIndex = FormBooks.ListCategory2.Items.IndexOf(ReadCat022)
        FormBooks.ListOpenCat2.SelectedIndex = FormBooks.ListCategory2.SelectedIndex
        GetCat032()
        FormBooks.ListCategory3.SelectedIndex = FormBooks.ListCategory3.Items.IndexOf(ReadCat032)
        FormBooks.ListOpenCat3.SelectedIndex = FormBooks.ListCategory3.SelectedIndex
        GetCat042()
        FormBooks.ListCategory4.SelectedIndex = FormBooks.ListCategory4.Items.IndexOf(ReadCat042)
        FormBooks.ListOpenCat4.SelectedIndex = FormBooks.ListCategory4.SelectedIndex

        ImageOpen2()

    End Function

    Function SaveArticlesMainData2() As Integer

        GetVreme2()

        ' NameopenedF2 chooses between overwriting the opened file and creating a new one.
        If NameopenedF2 = True Then
            SaveFileName2 = OpenedFileName2
        End If

        If NameopenedF2 = False Then
            GenerateName()
            SaveFileName2 = "book-" & symbolchr & ".dat"
        End If

        ' The code chosen on each level, or empty where nothing is chosen.
        ReadCat012 = ""
        ReadCat022 = ""
        ReadCat032 = ""
        ReadCat042 = ""
        If FormBooks.ListCategory1.SelectedIndex > -1 Then
            ReadCat012 = FormBooks.ListCategory1.Text
        End If
        If FormBooks.ListCategory2.SelectedIndex > -1 Then
            ReadCat022 = FormBooks.ListCategory2.Text
        End If
        If FormBooks.ListCategory3.SelectedIndex > -1 Then
            ReadCat032 = FormBooks.ListCategory3.Text
        End If
        If FormBooks.ListCategory4.SelectedIndex > -1 Then
            ReadCat042 = FormBooks.ListCategory4.Text
        End If

        ' The record is 22 lines in a fixed order: 0-5 the fields criterion2 searches, in its
        ' order (title, author, publisher, ISBN, catalogue number, pages), 6 annotation, 7 cover
        ' path, 8 language, 9 year, 10 cover type, 11 weight, 12 size, 13 price, 14 quantity, 15
        ' availability, 16-19 category codes of levels 1-4, 20 creation stamp, 21 update stamp.
        savedata2 = FormBooks.txtBook.Text & vbCrLf
        savedata2 = savedata2 & FormBooks.txtAuthor.Text & vbCrLf
        savedata2 = savedata2 & FormBooks.txtPublisher.Text & vbCrLf
        savedata2 = savedata2 & FormBooks.txtISBN.Text & vbCrLf
        savedata2 = savedata2 & FormBooks.txtCatalojen.Text & vbCrLf
        savedata2 = savedata2 & FormBooks.txtPages.Text & vbCrLf
        savedata2 = savedata2 & FormBooks.txtAnotation.Text & vbCrLf
        savedata2 = savedata2 & FormBooks.txtPicCover.Text & vbCrLf
        savedata2 = savedata2 & FormBooks.txtLanguage.Text & vbCrLf
        savedata2 = savedata2 & FormBooks.txtYear.Text & vbCrLf
        savedata2 = savedata2 & FormBooks.txtCover.Text & vbCrLf
        savedata2 = savedata2 & FormBooks.txtWeight.Text & vbCrLf
        savedata2 = savedata2 & FormBooks.txtSize.Text & vbCrLf
        savedata2 = savedata2 & FormBooks.txtPrice.Text & vbCrLf
        ' The quantity is taken from the box's text: Mono's NumericUpDown takes a typed number
        ' into Value only on Enter or Tab, so Value can still hold the number shown before.
        savedata2 = savedata2 & Val(FormBooks.txtAviable.Text) & vbCrLf
        savedata2 = savedata2 & AviableCheck2 & vbCrLf
        savedata2 = savedata2 & ReadCat012 & vbCrLf
        savedata2 = savedata2 & ReadCat022 & vbCrLf
        savedata2 = savedata2 & ReadCat032 & vbCrLf
        savedata2 = savedata2 & ReadCat042 & vbCrLf
        savedata2 = savedata2 & CreateDate2 & vbCrLf
        ' The last line has no vbCrLf because WriteLine adds the final line break.
        savedata2 = savedata2 & UpdDate2

        Dim Shtamp15 As New StreamWriter("C:\Copywriter_data\books\" & SaveFileName2)
        Shtamp15.WriteLine(savedata2)
        Shtamp15.Close()

        ' The saved file is now the open one, so the next save overwrites it and keeps its
        ' creation stamp.
        OpenedFileName2 = SaveFileName2
        FormBooks.ToolStripStatusLabel4.Text = CreateDate2
        FormBooks.ToolStripStatusLabel6.Text = UpdDate2
        GetDatFiles2()
        NameopenedF2 = True

    End Function

    Function GetVreme2() As Integer

        If NameopenedF2 = False Then
            ' "HH:mm/dd.MM.yyyy", as GetVreme3 makes it.
            CreateDate2 = Val(TimeString(0)) & Val(TimeString(1)) & ":" & Val(TimeString(3)) & Val(TimeString(4)) & "/" & (DateString(3) & DateString(4)) & "." & DateString(0) & DateString(1) & "." & (DateString(6) & DateString(7) & DateString(8) & DateString(9))
            UpdDate2 = Val(TimeString(0)) & Val(TimeString(1)) & ":" & Val(TimeString(3)) & Val(TimeString(4)) & "/" & (DateString(3) & DateString(4)) & "." & DateString(0) & DateString(1) & "." & (DateString(6) & DateString(7) & DateString(8) & DateString(9))
        End If

        If NameopenedF2 = True Then
            UpdDate2 = Val(TimeString(0)) & Val(TimeString(1)) & ":" & Val(TimeString(3)) & Val(TimeString(4)) & "/" & (DateString(3) & DateString(4)) & "." & DateString(0) & DateString(1) & "." & (DateString(6) & DateString(7) & DateString(8) & DateString(9))

            CreateDate2 = FormBooks.ToolStripStatusLabel4.Text
        End If

    End Function

    ''' <summary>
    ''' Fills one category level from the file the categories editor writes: two lines an entry,
    ''' its name then its code. An entry whose name line is empty is skipped.
    ''' </summary>
    Function ReadCategories(ByVal catFile As String, ByVal txtCategory As TextBox, ByVal ListOpenCat As ListBox, ByVal ListCategory As ListBox) As Integer

        On Error Resume Next

        ListOpenCat.Items.Clear()
        ListCategory.Items.Clear()
        txtCategory.Text = ""

        If File.Exists("C:\Copywriter_data\categories\" & catFile) = True Then
            Dim Chetch As New StreamReader("C:\Copywriter_data\categories\" & catFile)
            txtCategory.Text = Chetch.ReadToEnd()
            Chetch.Close()
            txtCategory.Select(0, 0)
        End If

        ' The name and the code are added together, so index i of the visible list and of its
        ' hidden code list is the same entry.
        For i As Integer = 0 To txtCategory.Lines.Length - 2 Step 2
            If txtCategory.Lines(i) <> "" Then
                ListOpenCat.Items.Add(txtCategory.Lines(i))
                ListCategory.Items.Add(txtCategory.Lines(i + 1))
            End If
        Next

    End Function

    Function GetAllCategories2() As Integer

        ReadCategories("categories.dat", FormBooks.txtCategory1, FormBooks.ListOpenCat1, FormBooks.ListCategory1)

    End Function

    Function GetCat022() As Integer

        ' The sub-level of an entry is the file named after its code. With no entry chosen, or no
        ' such file, the level stays empty; the deeper levels are emptied either way.
        If FormBooks.ListCategory1.SelectedIndex > -1 Then
            ReadCategories(FormBooks.ListCategory1.Text & ".dat", FormBooks.txtCategory2, FormBooks.ListOpenCat2, FormBooks.ListCategory2)
        Else
            ReadCategories("", FormBooks.txtCategory2, FormBooks.ListOpenCat2, FormBooks.ListCategory2)
        End If
        ReadCategories("", FormBooks.txtCategory3, FormBooks.ListOpenCat3, FormBooks.ListCategory3)
        ReadCategories("", FormBooks.txtCategory4, FormBooks.ListOpenCat4, FormBooks.ListCategory4)

    End Function

    Function GetCat032() As Integer

        If FormBooks.ListCategory2.SelectedIndex > -1 Then
            ReadCategories(FormBooks.ListCategory2.Text & ".dat", FormBooks.txtCategory3, FormBooks.ListOpenCat3, FormBooks.ListCategory3)
        Else
            ReadCategories("", FormBooks.txtCategory3, FormBooks.ListOpenCat3, FormBooks.ListCategory3)
        End If
        ReadCategories("", FormBooks.txtCategory4, FormBooks.ListOpenCat4, FormBooks.ListCategory4)

    End Function

    Function GetCat042() As Integer

        If FormBooks.ListCategory3.SelectedIndex > -1 Then
            ReadCategories(FormBooks.ListCategory3.Text & ".dat", FormBooks.txtCategory4, FormBooks.ListOpenCat4, FormBooks.ListCategory4)
        Else
            ReadCategories("", FormBooks.txtCategory4, FormBooks.ListOpenCat4, FormBooks.ListCategory4)
        End If

    End Function

    Function ImageOpen2() As Integer

        FormBooks.lblNoFile.Visible = False
        FormBooks.lblNoImg.Visible = False

        ' An empty path shows lblNoImg, and a path whose file is gone shows lblNoFile. Both cases
        ' clear the picture.
        If FormBooks.txtPicCover.Text <> "" Then

            If System.IO.File.Exists(FormBooks.txtPicCover.Text) = True Then
                Dim imageStream As New System.IO.FileStream(FormBooks.txtPicCover.Text, IO.FileMode.Open)
                Dim picture As Image
                ' A file that is not an image raises in FromStream; the stream is closed all the same.
                Try
                    picture = System.Drawing.Image.FromStream(imageStream)
                Finally
                    imageStream.Close()
                End Try
                FormBooks.PictureBox1.Image = picture
            Else
                FormBooks.lblNoFile.Visible = True
                FormBooks.PictureBox1.Image = Nothing
            End If

        Else
            FormBooks.PictureBox1.Image = Nothing
            FormBooks.lblNoImg.Visible = True
        End If
    End Function

    Function DeletePicture2() As Integer

        On Error Resume Next
        Select Case (MsgBox("Да се премахне ли корица на книга " & FormBooks.txtPicCover.Text & " ?" & ControlChars.CrLf & "Файла не се изтрива, само таргета !", vbYesNo, "Copywriter"))
            Case vbYes
                ' Only the stored path is cleared; the record changes on the next save.
                FormBooks.txtPicCover.Text = ""
                FormBooks.PictureBox1.Image = Nothing
            Case vbNo

        End Select

    End Function

    Function DeleteBook() As Integer

        FormBooks.ListFind.SelectedIndex = FormBooks.BooksList.SelectedIndex
        Select Case (MsgBox("Да се изтрие ли книга " & FormBooks.BooksList.Text & " ?", vbYesNo, "Copywriter"))
            Case vbYes

                If System.IO.File.Exists("C:\Copywriter_data\books\" & FormBooks.ListFind.Text) = True Then
                    My.Computer.FileSystem.DeleteFile("C:\Copywriter_data\books\" & FormBooks.ListFind.Text)
                End If

                On Error Resume Next
                FormBooks.PictureBox1.Image = Nothing
                FormBooks.txtBook.Text = ""
                FormBooks.txtAnotation.Text = ""
                FormBooks.txtPicCover.Text = ""
                FormBooks.txtAuthor.Text = ""
                FormBooks.txtPublisher.Text = ""
                FormBooks.txtLanguage.Text = ""
                FormBooks.txtYear.Text = ""
                FormBooks.txtISBN.Text = ""
                FormBooks.txtCatalojen.Text = ""
                FormBooks.txtPages.Text = ""
                FormBooks.txtCover.Text = ""
                FormBooks.txtWeight.Text = ""
                FormBooks.txtSize.Text = ""
                FormBooks.txtPrice.Text = ""
                FormBooks.txtAviable.Value = "0"
                FormBooks.AviableYes.Checked = False
                FormBooks.AviableNo.Checked = False
                FormBooks.ToolStripStatusLabel4.Text = "-"
                FormBooks.ToolStripStatusLabel6.Text = "-"

                GetDatFiles2()
                GetAllCategories2()
                ' With no level-one entry chosen now, this empties levels 2 to 4.
                GetCat022()
                ' False makes the next save create a new file instead of reusing OpenedFileName2,
                ' which still names the deleted file.
                NameopenedF2 = False
            Case vbNo

        End Select

    End Function

    ''' <summary>
    ''' The open book's fields, one "label value" line each with the form's own labels, shown in
    ''' FormExportText to copy or save.
    ''' </summary>
    Function ExportBook() As Integer

        Dim Aviable2 As String = ""
        If FormBooks.AviableYes.Checked = True Then
            Aviable2 = FormBooks.AviableYes.Text & " "
        End If
        If FormBooks.AviableNo.Checked = True Then
            Aviable2 = FormBooks.AviableNo.Text & " "
        End If

        ExportTxtData = FormBooks.Label2.Text & " " & FormBooks.txtBook.Text & vbCrLf
        ExportTxtData = ExportTxtData & FormBooks.Label7.Text & " " & FormBooks.txtAuthor.Text & vbCrLf
        ExportTxtData = ExportTxtData & FormBooks.Label8.Text & " " & FormBooks.txtPublisher.Text & vbCrLf
        ExportTxtData = ExportTxtData & FormBooks.Label9.Text & " " & FormBooks.txtLanguage.Text & vbCrLf
        ExportTxtData = ExportTxtData & FormBooks.Label10.Text & " " & FormBooks.txtYear.Text & vbCrLf
        ExportTxtData = ExportTxtData & FormBooks.Label11.Text & " " & FormBooks.txtISBN.Text & vbCrLf
        ExportTxtData = ExportTxtData & FormBooks.Label12.Text & " " & FormBooks.txtCatalojen.Text & vbCrLf
        ExportTxtData = ExportTxtData & FormBooks.Label13.Text & " " & FormBooks.txtPages.Text & vbCrLf
        ExportTxtData = ExportTxtData & FormBooks.Label14.Text & " " & FormBooks.txtCover.Text & vbCrLf
        ExportTxtData = ExportTxtData & FormBooks.Label15.Text & " " & FormBooks.txtWeight.Text & vbCrLf
        ExportTxtData = ExportTxtData & FormBooks.Label16.Text & " " & FormBooks.txtSize.Text & vbCrLf
        ExportTxtData = ExportTxtData & FormBooks.Label17.Text & " " & Aviable2 & Val(FormBooks.txtAviable.Text) & vbCrLf
        ExportTxtData = ExportTxtData & FormBooks.Label18.Text & " " & FormBooks.txtPrice.Text & vbCrLf
        ExportTxtData = ExportTxtData & FormBooks.Label6.Text & " " & FormBooks.txtPicCover.Text & vbCrLf
        ExportTxtData = ExportTxtData & FormBooks.Label3.Text & " " & FormBooks.txtAnotation.Text

        FormExportText.ShowDialog()

    End Function

    ''' <summary>
    ''' Copies each book's cover into images but never rewrites the paths stored in the records,
    ''' so each cover has to be chosen again, as the message below says.
    ''' </summary>
    Function MovePics2() As Integer

        On Error Resume Next

        FormBooks.ListFiles.SelectedIndex = 0

        CountImage2 = 0

        For i As Integer = 0 To FormBooks.ListFiles.Items.Count - 1

            FormBooks.ListFiles.SelectedIndex = i

            OpenData2()

            filetocopy2 = FormBooks.txtOpenFiles.Lines(7)
            Dim fileName As String = Path.GetFileName(filetocopy2)

            NewCopy2 = "C:\Copywriter_data\images\" & fileName

            If filetocopy2 <> "" Then
                If System.IO.File.Exists(filetocopy2) = True Then
                    ' Without the overwrite flag a cover already in images is not copied again, yet
                    ' On Error Resume Next still runs the count line, as in MovePics3.
                    System.IO.File.Copy(filetocopy2, NewCopy2)
                    CountImage2 = CountImage2 + 1
                End If
            End If

        Next

        FormBooks.txtOpenFiles.Text = ""

        If CountImage2 > 0 Then
            MsgBox(CountImage2 & " " & "файла са копирани в папка: C:\Copywriter_data\IMAGES !" & vbCrLf & "За да асоциирате корица от C:\Copywriter_data\IMAGES, трябва да изберете отново таргет към файла от бутона ИЗБЕРИ КОРИЦА ! ", MsgBoxStyle.Information, "Copywriter")
        Else
            MsgBox("Няма асоциирани изображения или има преименувани графични файлове !", MsgBoxStyle.Information, "Copywriter")
        End If

    End Function

End Module
