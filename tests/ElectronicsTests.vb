Imports System.Reflection

''' <summary>
''' UI tests that drive the Electronics form and its dialogs through clicks and queued modal
''' answers, then check the part files in the electronic folder, the grid rows and the status texts.
''' </summary>
Public Class ElectronicsTests

    Public Sub New()
        ' xUnit builds a new instance for each test, so Fresh runs before every test: a new
        ' working folder, dropped default forms, and a cleared Seen list and modal-answer queue.
        Fresh()
    End Sub

    ''' <summary>Writes a 40-line part record as SaveArticlesMainData3 lays it out.</summary>
    Private Sub Part(ByVal file As String, ByVal name As String, ByVal producer As String, ByVal type As Integer, ByVal subType As Integer, Optional ByVal picture As String = "", Optional ByVal power As Integer = 0)
        ' Slots 0 to 12 hold the name, a second text made from the name, the producer, fixed
        ' texts, the quantity "10" at 5, the picture at 7, the datasheet at 8, the type at 9 and
        ' the subtype at 10; the Integer arguments become strings when they are added.
        Dim lines As New List(Of String) From {name, "S-" & name, producer, "CAT", "B1", "10", "1,5", picture, "/tmp/ds.pdf", type, subType, "", ""}
        ' Slots 13 to 18 follow, with timestamps at 17 and 18; the edit and save tests expect slot
        ' 17 to survive a rewrite.
        lines.AddRange({"no 4.1 cat", "no 4.2 cat", "no 4.3 cat", "no 4.4 cat", "10:00/01.02.2024", "10:00/01.02.2024"})
        ' Slots 19 to 28 hold s1..s10, which the form shows in txt01..txt10.
        For i = 1 To 10 : lines.Add("s" & i) : Next
        ' Slot 29 holds the power value; 2 leaves CheckBox2 checked and CheckBox1 clear when the
        ' part is opened.
        lines.Add(power)
        ' Slots 30 to 39 hold L1..L10 for lbl01..lbl10, giving 13+6+10+1+10 = 40 lines.
        For i = 1 To 10 : lines.Add("L" & i) : Next
        ' The trailing CrLf ends the last line, so ReadAllLines returns exactly 40 entries, the
        ' same count a save writes.
        IO.File.WriteAllText(DataFile("C:\Copywriter_data\electronic\" & file), String.Join(vbCrLf, lines) & vbCrLf)
    End Sub

    Private Function Record(ByVal file As String) As String()
        Return IO.File.ReadAllLines(DataFile("C:\Copywriter_data\electronic\" & file))
    End Function

    Private Function Names() As String()
        ' Reads cell 0 of each row in the grid's current order, which sorting and filtering
        ' change.
        Return Forms.Electronics.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(0).Value)).ToArray()
    End Function

    ''' <summary>Clicks the grid row of that part name, as a user opens a part.</summary>
    Private Sub ClickRow(ByVal name As String)
        Dim grid As DataGridView = Forms.Electronics.DataGridView1
        ' The row is looked up in the displayed order; a name missing from the grid gives -1, and
        ' Rows(-1) throws.
        Dim row As Integer = Array.IndexOf(Names(), name)
        grid.CurrentCell = grid.Rows(row).Cells(0)
        ' OnCellClick is protected, so reflection calls it to raise CellClick as a real click
        ' would, after CurrentCell has been moved to that row.
        GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, {New DataGridViewCellEventArgs(0, row)})
    End Sub

    ''' <summary>Fills the AddElement dialog and saves, noting what it showed on opening.</summary>
    Private Function FillPart(ByVal shown As List(Of String), ByVal name As String, ByVal type As Integer, ByVal subType As Integer, Optional ByVal quantity As String = "5") As Action(Of Form)
        Return Sub(f)
                   Dim d As AddElement = Forms.AddElement
                   ' Records the opening state as name|quantity|type index|subtype index before
                   ' anything is typed; an empty new-part dialog gives "||-1|-1".
                   shown.Add(d.TextBox1.Text & "|" & d.TextBox6.Text & "|" & d.ComboBox1.SelectedIndex & "|" & d.ComboBox2.SelectedIndex)
                   d.TextBox1.Text = name
                   d.TextBox3.Text = "Vishay"
                   d.TextBox6.Text = quantity
                   ' The type is set before the subtype because choosing a type refills ComboBox2
                   ' with that type's subtypes.
                   d.ComboBox1.SelectedIndex = type
                   d.ComboBox2.SelectedIndex = subType
                   d.btnSave.PerformClick()
               End Sub
    End Function

    <Fact>
    Public Sub NewPartsOfTwoTypesAreListedFromTheLowerCaseFolderAndFilteredByTheirTypes()
        Dim shown As New List(Of String)
        Dim el = Forms.Electronics
        el.Show()
        ' The two actions answer the two AddElement windows in the order that the two New clicks
        ' open them.
        OnModal(FillPart(shown, "R1", 1, 0), FillPart(shown, "C1", 2, 3))
        el.btnNew.PerformClick()
        el.btnNew.PerformClick()

        ' Both openings showed empty fields, so the second dialog did not keep R1's values.
        Assert.Equal({"||-1|-1", "||-1|-1"}, shown)
        ' The dialog's type list matches the filter's type list item for item.
        Assert.Equal(el.ListOpenCat1.Items.Cast(Of Object), Forms.AddElement.ComboBox1.Items.Cast(Of Object))
        ' Each part went to its own file matching electronic-*.dat in the lower-case electronic
        ' folder.
        Assert.Equal(2, Directory.GetFiles(DataFile("C:\Copywriter_data\electronic"), "electronic-*.dat").Length)
        Assert.Equal("Всичко електронни компоненти : 2", el.ToolStripStatusLabel1.Text)
        Assert.Equal({"C1", "R1"}, Names().OrderBy(Function(n) n))

        ' Index 2 keeps only C1 (type 2); subtype 3 then still matches C1, and subtype 1 matches
        ' nothing.
        el.ListOpenCat1.SelectedIndex = 2
        Assert.Equal({"C1"}, Names())
        el.ListOpenCat2.SelectedIndex = 3
        Assert.Equal({"C1"}, Names())
        el.ListOpenCat2.SelectedIndex = 1
        Assert.Empty(Names())
        ' Switching back to type 1 shows R1 (subtype 0) although subtype 1 was picked, so choosing
        ' a new main type drops the earlier subtype choice.
        el.ListOpenCat1.SelectedIndex = 1
        Assert.Equal({"R1"}, Names())
    End Sub

    <Fact>
    Public Sub EditingRewritesTheOpenPartsFileAlsoRightAfterANewPart()
        Part("electronic-a.dat", "R1", "TI", 1, 0)
        Part("electronic-b.dat", "C1", "TI", 2, 3)
        Dim shown As New List(Of String)
        Dim el = Forms.Electronics
        el.Show()
        ' Opening C1 makes electronic-b.dat the file that the edit rewrites.
        ClickRow("C1")
        OnModal(FillPart(shown, "C1", 2, 4, "99"))
        el.btnEdit.PerformClick()

        ' The edit dialog opened filled from C1's record: quantity 10, type 2, subtype 3.
        Assert.Equal("C1|10|2|3", shown(0))
        ' There are still two files, because the edit rewrote b in place instead of adding a file.
        Assert.Equal(2, Directory.GetFiles(DataFile("C:\Copywriter_data\electronic")).Length)
        Dim b As String() = Record("electronic-b.dat")
        ' The name, quantity 99, type 2 and subtype 4 are written, while untouched slots such as
        ' s1 and the timestamp at 17 are kept.
        Assert.Equal({"C1", "99", "2", "4", "s1", "10:00/01.02.2024"}, {b(0), b(5), b(9), b(10), b(19), b(17)})
        ' Grid column 5 shows the new quantity.
        Assert.Equal("99", el.DataGridView1.Rows(Array.IndexOf(Names(), "C1")).Cells(5).Value)

        ' A new part is the open one after its save: editing it at once must not touch the others.
        OnModal(FillPart(shown, "D1", 3, 0), FillPart(shown, "D2", 3, 1))
        ' New saves D1 in a new file, and Edit then opens on D1 ("D1|5|3|0" at shown(2)), whose
        ' answer renames it D2.
        el.btnNew.PerformClick()
        el.btnEdit.PerformClick()
        Assert.Equal("D1|5|3|0", shown(2))
        ' The D2 edit left both older files as they were, and no D1 remains listed.
        Assert.Equal("C1", Record("electronic-b.dat")(0))
        Assert.Equal("R1", Record("electronic-a.dat")(0))
        Assert.Equal({"C1", "D2", "R1"}, Names().OrderBy(Function(n) n))
    End Sub

    <Fact>
    Public Sub SearchByProducerSearchesTheProducerNotTheName()
        ' This part is named "Vishay" with producer TI, and X7 has it the other way round, so the
        ' result shows which field was searched.
        Part("electronic-a.dat", "Vishay", "TI", 1, 0)
        Part("electronic-b.dat", "X7", "Vishay", 2, 3)
        Dim el = Forms.Electronics
        el.Show()
        ' Lower-case search text still finds "Vishay" in the default mode, which matches on the
        ' name.
        el.txtSearchElectronic.Text = "vishay"
        el.btnSearch.PerformClick()
        Assert.Equal({"Vishay"}, Names())

        ' criterion3 index 2 switches the search to the producer field.
        el.criterion3.SelectedIndex = 2
        el.btnSearch.PerformClick()
        Assert.Equal({"X7"}, Names())
        Assert.Equal("Намерени : 1", el.ToolStripStatusLabel2.Text)
    End Sub

    <Fact>
    Public Sub OpeningAPartShowsItsRecordAndSavingWritesItBackInFortyLines()
        ' power:=2 writes 2 into slot 29.
        Part("electronic-a.dat", "R1", "TI", 1, 0, power:=2)
        Dim el = Forms.Electronics
        el.Show()
        ClickRow("R1")

        Assert.Equal({"s1", "s10", "L1", "L10", "/tmp/ds.pdf", "10:00/01.02.2024"}, {el.txt01.Text, el.txt10.Text, el.lbl01.Text, el.lbl10.Text, el.txtDataSheet.Text, el.ToolStripStatusLabel4.Text})
        Assert.True(el.CheckBox2.Checked)
        Assert.False(el.CheckBox1.Checked)

        el.txt02.Text = "100 nF"
        el.CheckBox2.Checked = False
        ' Calls the save directly; it writes the form's fields into the opened file.
        SaveArticlesMainData3()
        Dim a As String() = Record("electronic-a.dat")
        Assert.Equal(40, a.Length)
        ' txt02 lands in slot 20, the cleared CheckBox2 writes 0 in slot 29, and the timestamp at
        ' 17 and L10 are kept.
        Assert.Equal({"R1", "1", "10:00/01.02.2024", "100 nF", "0", "L10"}, {a(0), a(9), a(17), a(20), a(29), a(39)})
        ' A single file means the save rewrote electronic-a.dat rather than creating a new one.
        Assert.Single(Directory.GetFiles(DataFile("C:\Copywriter_data\electronic")))
    End Sub

    <Fact>
    Public Sub LabelTemplatesAreSavedListedLoadedAppliedAndRewritten()
        Dim listed As New List(Of String)
        Dim el = Forms.Electronics
        el.Show()
        Dim d As AddDescr = Forms.AddDescr
        Dim boxes As TextBox() = {d.TextBox1, d.TextBox2, d.TextBox3, d.TextBox4, d.TextBox5, d.TextBox6, d.TextBox7, d.TextBox8, d.TextBox9, d.TextBox10}
        OnModal(Sub(f)
                    ' First btnLoadLibrary window: fill the ten texts, name the template "rez",
                    ' save it and close.
                    For i = 0 To 9 : boxes(i).Text = "T" & (i + 1) : Next
                    d.TextBox11.Text = "rez"
                    d.btnSaveLibrary.PerformClick()
                    f.Close()
                End Sub,
                Sub(f)
                    ' Second window: the list shows the saved rez.dat, and picking it refills the
                    ' cleared boxes and puts the file name in TextBox11.
                    listed.AddRange(d.ComboBox1.Items.Cast(Of String))
                    For Each box In boxes : box.Text = "" : Next
                    d.ComboBox1.SelectedIndex = 0
                    listed.Add(d.TextBox11.Text)
                    ' Applying copies the ten texts into lbl01..lbl10 and hides the dialog.
                    d.btnAddDescr.PerformClick()
                End Sub)
        el.btnLoadLibrary.PerformClick()
        el.btnLoadLibrary.PerformClick()

        ' "rez.dat" appears twice: once as the list item and once as TextBox11's text after
        ' picking.
        Assert.Equal({"rez.dat", "rez.dat"}, listed)
        Assert.Equal({"T1", "T2", "T10"}, {el.lbl01.Text, el.lbl02.Text, el.lbl10.Text})
        Assert.False(d.Visible)

        ' Saving a picked template rewrites it; applying with nothing picked only tells so.
        OnModal(Sub(f)
                    ' One step picks, rewrites and then tries to apply; the next two steps OK the
                    ' notice that follows and close the dialog.
                    d.ComboBox1.SelectedIndex = 0
                    d.TextBox2.Text = "U2"
                    d.btnSaveLibrary.PerformClick()
                    d.btnAddDescr.PerformClick()
                End Sub, Click("OK"), Sub(f) f.Close())
        el.btnLoadLibrary.PerformClick()
        Dim files As String() = Directory.GetFiles(DataFile("C:\Copywriter_data\electronic\library"))
        ' Saving a picked template overwrote rez.dat instead of adding a second file.
        Assert.Equal({"rez.dat"}, files.Select(Function(p) Path.GetFileName(p)))
        Assert.Equal({"T1", "U2", "T3"}, IO.File.ReadAllLines(files(0)).Take(3))
        ' The apply click after the save met the no-selection notice, so lbl02 kept T2.
        Assert.StartsWith("Няма избрана спецификация от списък!", Seen(3))
        Assert.Equal("T2", el.lbl02.Text)
    End Sub

    <Fact>
    Public Sub CopyingPicturesCopiesEachPartsPictureIntoElectronicImages()
        Dim picture As String = Path.Combine(Environment.CurrentDirectory, "r1.jpg")
        IO.File.WriteAllText(picture, "jpg")
        ' The picture is given by its full path in the working folder, and C1 has no picture, so
        ' exactly one copy is expected.
        Part("electronic-a.dat", "R1", "TI", 1, 0, picture)
        Part("electronic-b.dat", "C1", "TI", 2, 3)
        Forms.Electronics.Show()
        ' OK answers the count message that the copy shows at its end.
        OnModal(Click("OK"))
        Forms.Electronics.MnuCopyElectronicsPicsToolStripMenuItem.PerformClick()

        Assert.Equal("jpg", IO.File.ReadAllText(DataFile("C:\Copywriter_data\electronic_images\r1.jpg")))
        Assert.StartsWith("1 файла са копирани", Seen.Single())
    End Sub

    <Fact>
    Public Sub DeletingTheOpenPartRemovesOnlyItsFile()
        Part("electronic-a.dat", "R1", "TI", 1, 0)
        Part("electronic-b.dat", "C1", "TI", 2, 3)
        Dim el = Forms.Electronics
        el.Show()
        ClickRow("C1")
        ' Yes answers the delete confirmation, whose text names the open part.
        OnModal(Click("Yes"))
        el.btnDelete.PerformClick()

        Assert.Equal({"Да се изтрие ли компонент C1 ?"}, Seen)
        Assert.False(IO.File.Exists(DataFile("C:\Copywriter_data\electronic\electronic-b.dat")))
        ' The grid and the total label both drop to one part without reopening the form.
        Assert.Equal({"R1"}, Names())
        Assert.Equal("Всичко електронни компоненти : 1", el.ToolStripStatusLabel1.Text)
    End Sub

    <Fact>
    Public Sub EachMainTypeOffersItsOwnSubTypesInTheFilterAndTheNewPartDialog()
        Dim offered As New List(Of String)
        Dim el = Forms.Electronics
        el.Show()
        ' Types 6, 7 and 30 are tried; for 6 the joined list comes out empty.
        Dim types As Integer() = {6, 7, 30}
        For Each type In types
            el.ListOpenCat1.SelectedIndex = type
            ' Only the first three subtypes of each type are compared.
            offered.Add(String.Join("/", el.ListOpenCat2.Items.Cast(Of String).Take(3)))
        Next
        OnModal(Sub(f)
                    For Each type In types
                        ' The same types are tried in the AddElement dialog, which is then closed
                        ' without saving.
                        Forms.AddElement.ComboBox1.SelectedIndex = type
                        offered.Add(String.Join("/", Forms.AddElement.ComboBox2.Items.Cast(Of String).Take(3)))
                    Next
                    f.Close()
                End Sub)
        el.btnNew.PerformClick()

        Dim expected As String() = {"", "MOSFET/Биполярни/Трансили", "Предпазители/Държачи за предпазители"}
        ' The filter and the dialog offer the same subtype texts for each type.
        Assert.Equal(expected.Concat(expected), offered)
    End Sub

    <Fact>
    Public Sub TypeFiltersMatchTheWholeIndexAndTheSubTypeWithinTheMainType()
        Part("electronic-a.dat", "R1", "TI", 1, 0)
        Part("electronic-b.dat", "R2", "TI", 1, 1)
        ' K1 has type 10, which a type-1 filter must not match even though "10" starts with "1";
        ' T1 has subtype 0 under type 7.
        Part("electronic-c.dat", "K1", "TI", 10, 0)
        Part("electronic-d.dat", "T1", "TI", 7, 0)
        Dim el = Forms.Electronics
        el.Show()
        el.ListOpenCat1.SelectedIndex = 1
        Assert.Equal({"R1", "R2"}, Names().OrderBy(Function(n) n))
        ' Subtype 0 keeps R1 but not T1, so the subtype is matched only within type 1.
        el.ListOpenCat2.SelectedIndex = 0
        Assert.Equal({"R1"}, Names())
    End Sub

    <Fact>
    Public Sub AfterAHeaderClickTheClickedPartIsTheOneOpenedAndDeleted()
        Part("electronic-a.dat", "R1", "TI", 1, 0)
        Part("electronic-b.dat", "C1", "TI", 2, 3)
        Dim el = Forms.Electronics
        el.Show()
        ' Two header clicks sort up and then down, so one of them would move C1 to another row.
        Dim header As New DataGridViewCellMouseEventArgs(0, -1, 1, 1, New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
        For Each clicks In {1, 2}
            ' The protected handler is invoked by reflection so the grid sorts as it would on a
            ' real header click.
            GetType(DataGridView).GetMethod("OnColumnHeaderMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(el.DataGridView1, {header})
            ClickRow("C1")
            ' OpenedFileName3 follows the clicked row's part after each sort, not that row's
            ' position before sorting.
            Assert.Equal("electronic-b.dat", OpenedFileName3)
        Next
        OnModal(Click("Yes"))
        el.btnDelete.PerformClick()

        Assert.False(IO.File.Exists(DataFile("C:\Copywriter_data\electronic\electronic-b.dat")))
        Assert.Equal({"R1"}, Names())
    End Sub

    <Fact>
    Public Sub EditWithNoPartOpenOnlyTellsSo()
        Part("electronic-a.dat", "R1", "TI", 1, 0)
        Dim el = Forms.Electronics
        el.Show()
        ' No row was clicked, so no part is open.
        el.btnEdit.PerformClick()

        Assert.Equal({"Няма избран компонент за редактиране!"}, Seen)
        Assert.Single(Directory.GetFiles(DataFile("C:\Copywriter_data\electronic")))
    End Sub

End Class
