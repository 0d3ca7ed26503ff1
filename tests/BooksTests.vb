Imports System.Reflection
Imports System.Text.RegularExpressions

Public Class BooksTests

    Public Sub New()
        Fresh()
    End Sub

    ' Level one as the categories editor writes it, with a sub-level for "Романи" (code c1) and
    ' one more below its "Класика" (code c11); "Наука" (code c2) has none.
    Private Sub WriteCategories()
        ' Each .dat holds pairs of lines, a name and then its code. A sub-level lives in a file
        ' named by its parent's code, so c1.dat lists the level under "Романи" and c11.dat lists
        ' the one under "Класика".
        File.WriteAllText(DataFile("C:\Copywriter_data\categories\categories.dat"), "Романи" & vbCrLf & "c1" & vbCrLf & "Наука" & vbCrLf & "c2" & vbCrLf)
        File.WriteAllText(DataFile("C:\Copywriter_data\categories\c1.dat"), "Класика" & vbCrLf & "c11" & vbCrLf)
        File.WriteAllText(DataFile("C:\Copywriter_data\categories\c11.dat"), "Българска" & vbCrLf & "c111" & vbCrLf)
    End Sub

    ' Fills the form as a user would after "Нов" and saves past the licence check; cat1 / cat2 are
    ' the entries chosen on levels one and two (-1: none).
    Private Sub SaveBook(ByVal title As String, ByVal author As String, ByVal isbn As String, ByVal cat1 As Integer, ByVal cat2 As Integer, Optional ByVal cover As String = "")
        Dim f = Forms.FormBooks
        f.btnNewBook.PerformClick()
        f.txtBook.Text = title
        f.txtAuthor.Text = author
        f.txtISBN.Text = isbn
        f.txtPicCover.Text = cover
        f.ListOpenCat1.SelectedIndex = cat1
        ' GetCat022 runs between the two selections because it fills ListOpenCat2 from the
        ' level-one choice, so cat2 can only pick from a list built for cat1.
        GetCat022()
        f.ListOpenCat2.SelectedIndex = cat2
        AviableCheck2 = 1
        SaveArticlesMainData2()
    End Sub

    ''' <summary>
    ''' The tests read these lines of a record by position: 0 title, 1 author, 3 ISBN, 5 pages, 16
    ''' to 19 the chosen category codes of levels one to four, 20 the creation stamp and 21 the
    ''' last-save stamp.
    ''' </summary>
    Private Function Record(ByVal name As String) As String()
        Return File.ReadAllLines(DataFile("C:\Copywriter_data\books\" & name))
    End Function

    ''' <summary>
    ''' Only file names are returned, so the pattern check sees "book-….dat" alone, and a caller
    ''' must pass a name back through Record to read the record.
    ''' </summary>
    Private Function BookFiles() As String()
        Return Directory.GetFiles(DataFile("C:\Copywriter_data\books")).Select(Function(p) Path.GetFileName(p)).ToArray()
    End Function

    <Fact>
    Public Sub TwoBooksSavedUnderDifferentCategoriesAreListedWithTheirCount()
        WriteCategories()
        Forms.FormBooks.Show()
        Assert.Equal({"Романи", "Наука"}, Forms.FormBooks.ListOpenCat1.Items.Cast(Of String))
        Assert.Equal({"c1", "c2"}, Forms.FormBooks.ListCategory1.Items.Cast(Of String))

        ' Vazov takes Романи and then Класика (codes c1 and c11). Sagan takes Наука with level two
        ' left at -1, since c2 has no sub-level file.
        SaveBook("Под игото", "Иван Вазов", "978-954-1", 0, 0)
        SaveBook("Космос", "Карл Сейгън", "978-619-2", 1, -1)

        Assert.Equal(2, BookFiles().Length)
        ' The 32 lower-case hex digits have the same shape that CategoriesTests checks for
        ' GenerateName's symbolchr.
        Assert.All(BookFiles(), Sub(n) Assert.Matches("^book-[0-9a-f]{32}\.dat$", n))
        ' The items are sorted first, as the order in which BooksList shows the titles is not what
        ' is checked.
        Assert.Equal({"Космос", "Под игото"}, Forms.FormBooks.BooksList.Items.Cast(Of String).OrderBy(Function(s) s))
        Assert.Equal("Всичко книги : 2", Forms.FormBooks.ToolStripStatusLabel1.Text)
        ' Records are found by their title line, since the file names are random and carry no
        ' order.
        Dim vazov = BookFiles().Select(Function(n) Record(n)).Single(Function(r) r(0) = "Под игото")
        Dim sagan = BookFiles().Select(Function(n) Record(n)).Single(Function(r) r(0) = "Космос")
        ' A record has 22 lines. Slots 16 to 19 hold one code per level and stay empty past the
        ' deepest level chosen: c1, c11, "", "" for Vazov and c2, "", "", "" for Sagan.
        Assert.Equal(22, vazov.Length)
        Assert.Equal({"Иван Вазов", "978-954-1"}, {vazov(1), vazov(3)})
        Assert.Equal({"c1", "c11", "", ""}, vazov.Skip(16).Take(4))
        Assert.Equal({"c2", "", "", ""}, sagan.Skip(16).Take(4))
    End Sub

    <Fact>
    Public Sub SearchFindsByTheChosenCriterionIgnoringCaseAndTurnsTheBoxRedOnNoMatch()
        Dim f = Forms.FormBooks
        f.Show()
        SaveBook("Под игото", "Иван Вазов", "978-954-1", -1, -1)
        SaveBook("Космос", "Карл Сейгън", "978-619-2", -1, -1)

        ' Index 1 of criterion2 searches authors and index 3 searches ISBNs, as the matches below
        ' show. Lower-case "вазов" finds "Иван Вазов", so case is ignored, and "619" finds only
        ' 978-619-2.
        f.criterion2.SelectedIndex = 1
        f.txtSearchBook.Text = "вазов"
        f.btnSearchBook.PerformClick()
        Assert.Equal({"Под игото"}, f.BooksList.Items.Cast(Of String))
        Assert.Equal("Намерени : 1", f.ToolStripStatusLabel2.Text)

        f.criterion2.SelectedIndex = 3
        f.txtSearchBook.Text = "619"
        f.btnSearchBook.PerformClick()
        Assert.Equal({"Космос"}, f.BooksList.Items.Cast(Of String))
        ' ListName and ListFiles run in parallel, one title and one file per book, and ListFind
        ' collects the file of each hit. So the single hit's file equals the file at Космос's
        ' index in ListName.
        Assert.Equal(f.ListFind.Items(0), f.ListFiles.Items(f.ListName.Items.IndexOf("Космос")))
        ' A search with a hit leaves the box black on white, while the no-match case below turns
        ' it white on Tomato. "Намерени" gives the hit count in both cases.
        Assert.Equal({Drawing.Color.Black, Drawing.Color.White}, {f.txtSearchBook.ForeColor, f.txtSearchBook.BackColor})

        ' A title under the author criterion is no match.
        f.criterion2.SelectedIndex = 1
        f.txtSearchBook.Text = "Космос"
        f.btnSearchBook.PerformClick()
        Assert.Empty(f.BooksList.Items)
        Assert.Equal("Намерени : 0", f.ToolStripStatusLabel2.Text)
        Assert.Equal({Drawing.Color.White, Drawing.Color.Tomato}, {f.txtSearchBook.ForeColor, f.txtSearchBook.BackColor})
    End Sub

    <Fact>
    Public Sub OpeningABookBringsBackEveryFieldItsCategoriesAndStamps()
        WriteCategories()
        Dim f = Forms.FormBooks
        f.Show()
        f.btnNewBook.PerformClick()
        f.txtBook.Text = "Под игото"
        f.txtAuthor.Text = "Иван Вазов"
        f.txtPublisher.Text = "Захарий Стоянов"
        f.txtISBN.Text = "978-954-1"
        f.txtCatalojen.Text = "K-17"
        f.txtPages.Text = "480"
        f.txtAnotation.Text = "Роман за Априлското въстание"
        ' The cover points to a file that is never created, which is why lblNoFile is visible
        ' after the book is read back.
        f.txtPicCover.Text = Path.Combine(Environment.CurrentDirectory, "missing.png")
        f.txtLanguage.Text = "Български"
        f.txtYear.Text = "1894"
        f.txtCover.Text = "твърди"
        f.txtWeight.Text = "0,6 кг"
        f.txtSize.Text = "20 x 13"
        f.txtPrice.Text = "12,50"
        ' Typed, as a user does: Mono's box takes it into Value only on Enter or Tab.
        f.txtAviable.Text = "3"
        AviableCheck2 = 0
        f.ListOpenCat1.SelectedIndex = 0
        GetCat022()
        f.ListOpenCat2.SelectedIndex = 0
        ' GetCat032 fills level three from the level-two choice, as GetCat022 does for level two,
        ' so the three picks save as c1, c11 and c111.
        GetCat032()
        f.ListOpenCat3.SelectedIndex = 0
        SaveArticlesMainData2()
        ' The stamp is taken right after the save and is shaped like "01:02/03.04.2005". A record
        ' saved once shows it on both label 4 and label 6.
        Dim stamp As String = f.ToolStripStatusLabel4.Text

        ' The form is cleared with "Нов" first, so every value checked below must come from the
        ' file rather than from what was typed.
        f.btnNewBook.PerformClick()
        ' AviableYes is ticked so that the read has to switch it: the record was saved with
        ' AviableCheck2 at 0 and comes back with AviableNo checked.
        f.AviableYes.Checked = True
        f.BooksList.SelectedIndex = 0
        DataRead2()

        Assert.Equal({"Под игото", "Иван Вазов", "Захарий Стоянов", "978-954-1", "K-17", "480", "Роман за Априлското въстание", Path.Combine(Environment.CurrentDirectory, "missing.png"), "Български", "1894", "твърди", "0,6 кг", "20 x 13", "12,50"},
                     {f.txtBook.Text, f.txtAuthor.Text, f.txtPublisher.Text, f.txtISBN.Text, f.txtCatalojen.Text, f.txtPages.Text, f.txtAnotation.Text, f.txtPicCover.Text, f.txtLanguage.Text, f.txtYear.Text, f.txtCover.Text, f.txtWeight.Text, f.txtSize.Text, f.txtPrice.Text})
        ' Value is 3 although only Text was typed before saving, so the read sets the number
        ' itself.
        Assert.Equal(3D, f.txtAviable.Value)
        Assert.Equal({False, True}, {f.AviableYes.Checked, f.AviableNo.Checked})
        Assert.Equal({"Романи", "Класика", "Българска"}, {f.ListOpenCat1.Text, f.ListOpenCat2.Text, f.ListOpenCat3.Text})
        Assert.Equal({"c1", "c11", "c111"}, {f.ListCategory1.Text, f.ListCategory2.Text, f.ListCategory3.Text})
        Assert.Matches("^\d\d:\d\d/\d\d\.\d\d\.\d{4}$", stamp)
        Assert.Equal({stamp, stamp}, {f.ToolStripStatusLabel4.Text, f.ToolStripStatusLabel6.Text})
        Assert.True(f.lblNoFile.Visible)
        ' NameopenedF2 turns true once a book is opened, and the delete test shows it false again
        ' after the book is removed.
        Assert.True(NameopenedF2)
    End Sub

    <Fact>
    Public Sub SavingAgainOverwritesTheSameFileAndKeepsItsCreationStamp()
        Dim f = Forms.FormBooks
        f.Show()
        SaveBook("Под игото", "Иван Вазов", "978-954-1", -1, -1)
        ' A second save of the new book, without opening it, does not make another file.
        f.txtPages.Text = "480"
        SaveArticlesMainData2()
        Dim name As String = BookFiles().Single()
        Dim lines = Record(name)
        ' The creation stamp is set by hand to a fixed value, so a kept stamp can be told apart
        ' from a rewritten one.
        lines(20) = "01:02/03.04.2005"
        File.WriteAllLines(DataFile("C:\Copywriter_data\books\" & name), lines)

        ' The refresh reloads the list from disk, so DataRead2 opens the edited file.
        f.btnRefreshBooks.PerformClick()
        f.BooksList.SelectedIndex = 0
        DataRead2()
        f.txtAuthor.Text = "И. Вазов"
        SaveArticlesMainData2()

        Assert.Equal({name}, BookFiles())
        Assert.Equal({"И. Вазов", "480", "01:02/03.04.2005"}, {Record(name)(1), Record(name)(5), Record(name)(20)})
        Assert.NotEqual("01:02/03.04.2005", Record(name)(21))
    End Sub

    <Fact>
    Public Sub ExportPutsEachFieldUnderItsLabelIntoTheTextWindow()
        Dim f = Forms.FormBooks
        f.Show()
        f.txtBook.Text = "Под игото"
        f.txtAuthor.Text = "Иван Вазов"
        f.txtISBN.Text = "978-954-1"
        f.txtAviable.Text = "3"
        f.AviableYes.Checked = True
        Dim shown As String = Nothing
        ' The handler is registered before the click that opens FormExportText. It copies the
        ' window's text and then closes the window.
        OnModal(Sub(w)
                    shown = Forms.FormExportText.TextBox1.Text
                    w.Close()
                End Sub)
        f.Button1.PerformClick()

        Dim lines = shown.Split({vbCrLf}, StringSplitOptions.None)
        ' There are 15 lines, one per label, even where a field is empty. The price was never
        ' typed, yet "Цена : " still appears, and availability joins the yes word with the count,
        ' as in "Да 3".
        Assert.Equal(15, lines.Length)
        Assert.Equal("Книга / заглавие / : Под игото", lines(0))
        Assert.Contains("Автор : Иван Вазов", lines)
        Assert.Contains("ISBN : 978-954-1", lines)
        Assert.Contains("Наличност : Да 3", lines)
        Assert.Contains("Цена : ", lines)
        ' ExportTxtData is left empty once the window has its text.
        Assert.Equal("", ExportTxtData)
    End Sub

    <Fact>
    Public Sub CopyingCoversPutsEachExistingCoverIntoImages()
        Dim f = Forms.FormBooks
        f.Show()
        ' The first book has no cover, so the copy finds nothing and reports that, and OnModal
        ' answers the message with OK.
        SaveBook("Без корица", "", "", -1, -1)
        OnModal(Click("OK"))
        f.MnuMovePics2ToolStripMenuItem.PerformClick()
        Assert.Equal("Няма асоциирани изображения или има преименувани графични файлове !", Seen(0))

        Dim cover As String = Path.Combine(Environment.CurrentDirectory, "cover.png")
        Using b As New System.Drawing.Bitmap(4, 4)
            b.Save(cover, System.Drawing.Imaging.ImageFormat.Png)
        End Using
        SaveBook("Под игото", "Иван Вазов", "978-954-1", -1, -1, cover)
        OnModal(Click("OK"))
        f.MnuMovePics2ToolStripMenuItem.PerformClick()

        ' Only one file is counted because the first book still has no cover. The copy keeps the
        ' file's name, cover.png, under the images folder.
        Assert.StartsWith("1 файла са копирани в папка: C:\Copywriter_data\IMAGES !", Seen(1))
        Assert.Equal(File.ReadAllBytes(cover), File.ReadAllBytes(DataFile("C:\Copywriter_data\images\cover.png")))
    End Sub

    <Fact>
    Public Sub DeleteAsksAndRemovesTheBookOnlyOnYes()
        Dim f = Forms.FormBooks
        f.Show()
        SaveBook("Под игото", "Иван Вазов", "978-954-1", -1, -1)
        f.BooksList.SelectedIndex = 0

        ' Answering No leaves the file in place. The same prompt, naming the selected title, is
        ' then asked again, and Yes removes the file, clears the form and the list, and resets the
        ' count to 0.
        OnModal(Click("No"))
        f.btnDeleteBook.PerformClick()
        Assert.Single(BookFiles())

        OnModal(Click("Yes"))
        f.btnDeleteBook.PerformClick()
        Assert.Equal({"Да се изтрие ли книга Под игото ?", "Да се изтрие ли книга Под игото ?"}, Seen)
        Assert.Empty(BookFiles())
        Assert.Equal({"", "", "Всичко книги : 0"}, {f.txtBook.Text, f.txtAuthor.Text, f.ToolStripStatusLabel1.Text})
        Assert.Empty(f.BooksList.Items)
        Assert.False(NameopenedF2)
    End Sub

    <Fact>
    Public Sub CoverShowsOrFlagsItsFileAndRemovingClearsOnlyThePath()
        Dim f = Forms.FormBooks
        f.Show()
        Dim cover As String = Path.Combine(Environment.CurrentDirectory, "cover.png")
        Using b As New System.Drawing.Bitmap(4, 4)
            b.Save(cover, System.Drawing.Imaging.ImageFormat.Png)
        End Using
        f.txtPicCover.Text = cover
        ImageOpen2()
        Assert.NotNull(f.PictureBox1.Image)
        Assert.Equal({False, False}, {f.lblNoImg.Visible, f.lblNoFile.Visible})

        ' Two answers are queued in order for the two prompts. The first removal is refused and
        ' changes nothing; the second clears the path and the picture but leaves the file on disk.
        OnModal(Click("No"), Click("Yes"))
        f.RemoveCover.PerformClick()
        Assert.Equal(cover, f.txtPicCover.Text)
        f.RemoveCover.PerformClick()
        Assert.Equal("", f.txtPicCover.Text)
        Assert.Null(f.PictureBox1.Image)
        Assert.True(File.Exists(cover))
        ' With the path empty, lblNoImg shows. lblNoFile is the label for a path whose file is
        ' missing, as in the opening test.
        ImageOpen2()
        Assert.Equal({True, False}, {f.lblNoImg.Visible, f.lblNoFile.Visible})
    End Sub

    <Fact>
    Public Sub ChoosingACategoryOpensItsSubLevelAndEmptiesTheDeeperOnes()
        WriteCategories()
        ' An entry with an empty name line is skipped, as the writer's last line break gives one.
        File.AppendAllText(DataFile("C:\Copywriter_data\categories\categories.dat"), vbCrLf & "cx" & vbCrLf)
        Dim f = Forms.FormBooks
        f.Show()
        Assert.Equal(2, f.ListOpenCat1.Items.Count)
        f.ListOpenCat1.SelectedIndex = 0
        GetCat022()
        f.ListOpenCat2.SelectedIndex = 0
        GetCat032()
        Assert.Equal({"Българска"}, f.ListOpenCat3.Items.Cast(Of String))
        Assert.Equal({"c111"}, f.ListCategory3.Items.Cast(Of String))

        ' Наука has no c2.dat, so choosing it leaves levels two and three with no names and no
        ' codes.
        f.ListOpenCat1.SelectedIndex = 1
        GetCat022()
        Assert.Equal({0, 0, 0, 0}, {f.ListOpenCat2.Items.Count, f.ListCategory2.Items.Count, f.ListOpenCat3.Items.Count, f.ListCategory3.Items.Count})
    End Sub

    <Fact>
    Public Sub PriceBoxTakesOnlyDigitsCommaDotMinusAndBackspace()
        ' OnKeyPress is protected, so it is reached by reflection. It raises KeyPress, which lets
        ' the form's handler mark a key as Handled to reject it.
        Dim onKeyPress As MethodInfo = GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance)
        For Each c As Char In "0123456789,.-" & ChrW(8) & "a/ Я+"
            Dim e As New KeyPressEventArgs(c)
            onKeyPress.Invoke(Forms.FormBooks.txtPrice, {e})
            ' Handled must be true exactly for the last five keys, "a", "/", space, "Я" and "+",
            ' and false for the digits, comma, dot, minus and backspace (ChrW(8)). The message
            ' names a failing key by its code.
            Assert.True(e.Handled = ("a/ Я+".IndexOf(c) >= 0), "key " & AscW(c))
        Next
    End Sub

End Class
