Imports System.Reflection

''' <summary>
''' xUnit makes a new instance of this class for each Fact, so Fresh() in the constructor runs
''' before every test.
''' </summary>
Public Class CategoriesTests

    Public Sub New()
        Fresh()
    End Sub

    ''' <summary>
    ''' The form is read from Forms on every use, so after Reopen closes and shows it, the property
    ''' gives whatever instance Forms hands out then.
    ''' </summary>
    Private ReadOnly Property Cats As FormEditCategories
        Get
            Return Forms.FormEditCategories
        End Get
    End Property

    ''' <summary>
    ''' There is one click per name, so each entry is added as a user would add it and gets its
    ''' place in the parallel code list.
    ''' </summary>
    Private Shared Sub Add(ByVal box As TextBox, ByVal btn As Button, ByVal ParamArray names() As String)
        For Each n In names
            box.Text = n
            btn.PerformClick()
        Next
    End Sub

    ' A ListBox has no public double click; raise its own event so the form's handler runs.
    Private Shared Sub DoubleClick(ByVal list As ListBox, ByVal index As Integer)
        ' The entry is selected first, since the handler works on the entry under the selection.
        list.SelectedIndex = index
        GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(list, {EventArgs.Empty})
    End Sub

    Private Shared Function Items(ByVal list As ListBox) As String()
        ' CStr is applied to each item, since the lists hold objects and the codes are compared as
        ' strings.
        Return list.Items.Cast(Of Object).Select(Function(o) CStr(o)).ToArray()
    End Function

    Private Shared Function Pairs(ByVal names As ListBox, ByVal codes As ListBox) As String()
        ' Each name is interleaved with its code, in the layout of the .dat files: names A and B
        ' with codes 1 and 2 give A, 1, B, 2. Zip stops at the shorter list, so an unpaired name
        ' or code is left out.
        Return Items(names).Zip(Items(codes), Function(n, c) {n, c}).SelectMany(Function(p) p).ToArray()
    End Function

    Private Shared Function Lines(ByVal programPath As String) As String()
        Return File.ReadAllLines(DataFile(programPath))
    End Function

    Private Shared Function CatFile(ByVal code As Object) As String
        ' A sub-level file takes its parent's code as its name.
        Return "C:\Copywriter_data\categories\" & CStr(code) & ".dat"
    End Function

    Private Sub Reopen()
        ' Closing clears CategoriesOpen and showing sets it again, and the lists are then filled
        ' from disk.
        Cats.Close()
        Assert.False(CategoriesOpen)
        Cats.Show()
        Assert.True(CategoriesOpen)
    End Sub

    <Fact>
    Public Sub LevelOneIsSavedAndComesBackOnReopen()
        Cats.Show()
        Add(Cats.TextBox1, Cats.btnAdd1, "Романи", "Поезия")
        Cats.btnSave.PerformClick()
        Dim saved = Pairs(Cats.ListBox1, Cats.ListCatCode1)

        ' The file holds exactly the name and code pairs, in list order.
        Assert.Equal(saved, Lines("C:\Copywriter_data\categories\categories.dat"))
        Reopen()
        Assert.Equal({"Романи", "Поезия"}, Items(Cats.ListBox1))
        Assert.Equal(saved, Pairs(Cats.ListBox1, Cats.ListCatCode1))
    End Sub

    <Fact>
    Public Sub SubLevelsAreSavedUnderTheirParentsCodeAndReopenByDoubleClick()
        Cats.Show()
        Add(Cats.TextBox1, Cats.btnAdd1, "А", "Б")
        Cats.btnSave.PerformClick()
        ' Double-clicking Б opens level two under Б's code, y opens level three under y's code,
        ' and z opens level four under z's code. That makes four files: categories.dat and the
        ' files named by the codes of Б, y and z.
        DoubleClick(Cats.ListBox1, 1)
        Add(Cats.TextBox2, Cats.btnAdd2, "x", "y")
        DoubleClick(Cats.ListBox2, 1)
        Add(Cats.TextBox3, Cats.btnAdd3, "z")
        DoubleClick(Cats.ListBox3, 0)
        Add(Cats.TextBox4, Cats.btnAdd4, "w")
        ' The selection above moved since the levels opened; each still saves to its own parent.
        Cats.ListBox1.SelectedIndex = 0
        Cats.ListBox2.SelectedIndex = 0
        Cats.ListBox3.SelectedIndex = -1
        ' Each of btnSave2 to btnSave4 writes its level to the file of the parent it was opened
        ' under, here Б, y and z, although А and x are now selected.
        Cats.btnSave2.PerformClick()
        Cats.btnSave3.PerformClick()
        Cats.btnSave4.PerformClick()
        Dim b = Cats.ListCatCode1.Items(1), y = Cats.ListCatCode2.Items(1), z = Cats.ListCatCode3.Items(0)
        Dim two = Pairs(Cats.ListBox2, Cats.ListCatCode2), three = Pairs(Cats.ListBox3, Cats.ListCatCode3), four = Pairs(Cats.ListBox4, Cats.ListCatCode4)

        Assert.Equal(two, Lines(CatFile(b)))
        Assert.Equal(three, Lines(CatFile(y)))
        Assert.Equal(four, Lines(CatFile(z)))
        Assert.Equal(4, Directory.GetFiles(DataFile("C:\Copywriter_data\categories")).Length)

        Reopen()
        DoubleClick(Cats.ListBox1, 1)
        DoubleClick(Cats.ListBox2, 1)
        DoubleClick(Cats.ListBox3, 0)
        Assert.Equal(two, Pairs(Cats.ListBox2, Cats.ListCatCode2))
        Assert.Equal(three, Pairs(Cats.ListBox3, Cats.ListCatCode3))
        Assert.Equal(four, Pairs(Cats.ListBox4, Cats.ListCatCode4))

        ' An entry without a file opens an empty level and empties the deeper ones.
        DoubleClick(Cats.ListBox1, 0)
        Assert.Empty(Cats.ListBox2.Items)
        Assert.Empty(Cats.ListBox3.Items)
        Assert.Empty(Cats.ListCatCode4.Items)
        Assert.Equal("", Cats.txtCatItems4.Text)
    End Sub

    <Fact>
    Public Sub MovingUpAndDownKeepsNamesAndCodesPairedOnDisk()
        Cats.Show()
        Add(Cats.TextBox1, Cats.btnAdd1, "A", "B", "C")
        ' The codes are recorded before the moves, so each name's code can be checked after them.
        Dim code = Items(Cats.ListBox1).Zip(Items(Cats.ListCatCode1), Function(n, c) New With {n, c}).ToDictionary(Function(p) p.n, Function(p) p.c)
        Cats.ListBox1.SelectedIndex = 2
        ' Moving C up gives A, C, B, and then moving A down gives C, A, B. Every code moves with
        ' its name.
        Cats.btnUpp1.PerformClick()
        Cats.ListBox1.SelectedIndex = 0
        Cats.btnDown1.PerformClick()
        Cats.btnSave.PerformClick()

        Assert.Equal({"C", code("C"), "A", code("A"), "B", code("B")}, Lines("C:\Copywriter_data\categories\categories.dat"))
    End Sub

    <Fact>
    Public Sub RenameChangesTheSelectedNameKeepsItsCodeAndAnEmptyNameChangesNothing()
        Cats.Show()
        Add(Cats.TextBox1, Cats.btnAdd1, "Стари", "Други")
        Dim codes = Items(Cats.ListCatCode1)
        Dim shown As New List(Of String)
        ' Each rename window opens with the selected name in its box. The first name is changed to
        ' "Нови"; the second is given an empty name, which leaves "Други" as it was. In both cases
        ' the codes stay in place.
        OnModal(Sub(f)
                    shown.Add(Forms.FormRename.TextBox1.Text)
                    Forms.FormRename.TextBox1.Text = "Нови"
                    Forms.FormRename.btnRename.PerformClick()
                End Sub)
        Cats.ListBox1.SelectedIndex = 0
        Cats.RenameCat1ToolStripMenuItem.PerformClick()
        OnModal(Sub(f)
                    shown.Add(Forms.FormRename.TextBox1.Text)
                    Forms.FormRename.TextBox1.Text = ""
                    Forms.FormRename.btnRename.PerformClick()
                End Sub)
        Cats.ListBox1.SelectedIndex = 1
        Cats.RenameCat1ToolStripMenuItem.PerformClick()
        Cats.btnSave.PerformClick()

        ' Seen holds one "Преименуване" per rename window.
        Assert.Equal({"Преименуване", "Преименуване"}, Seen)
        Assert.Equal({"Стари", "Други"}, shown)
        Assert.Equal({"Нови", codes(0), "Други", codes(1)}, Lines("C:\Copywriter_data\categories\categories.dat"))
    End Sub

    <Fact>
    Public Sub RemovingALevelOneEntryDeletesItsSubLevelFile()
        Cats.Show()
        Add(Cats.TextBox1, Cats.btnAdd1, "А")
        DoubleClick(Cats.ListBox1, 0)
        Add(Cats.TextBox2, Cats.btnAdd2, "x")
        Cats.btnSave2.PerformClick()
        Dim subFile = DataFile(CatFile(Cats.ListCatCode1.Items(0)))
        Assert.True(File.Exists(subFile))

        ' Yes answers the removal prompt. Removing the level-one entry also deletes the file named
        ' by its code and empties level two.
        OnModal(Click("Yes"))
        Cats.btnRemove1.PerformClick()

        Assert.False(File.Exists(subFile))
        Assert.Empty(Cats.ListBox1.Items)
        Assert.Empty(Cats.ListBox2.Items)
    End Sub

    <Fact>
    Public Sub RemovingTheLaterOfTwoEqualNamesRemovesTheSelectedRowOnEachLevelAndForProducers()
        Cats.Show()
        Forms.FormProducers.Show()
        Dim p = Forms.FormProducers
        ' Each row lists the name box, add button, name list, code list and remove button of one
        ' level, deepest level first, followed by the producers form.
        For Each level In {New Object() {Cats.TextBox4, Cats.btnAdd4, Cats.ListBox4, Cats.ListCatCode4, Cats.btnRemove4},
                           New Object() {Cats.TextBox3, Cats.btnAdd3, Cats.ListBox3, Cats.ListCatCode3, Cats.btnRemove3},
                           New Object() {Cats.TextBox2, Cats.btnAdd2, Cats.ListBox2, Cats.ListCatCode2, Cats.btnRemove2},
                           New Object() {Cats.TextBox1, Cats.btnAdd1, Cats.ListBox1, Cats.ListCatCode1, Cats.btnRemove1},
                           New Object() {p.TextBox1, p.btnAddProducer, p.ListProducer, p.ListProdCode, p.btnRemoveProducer}}
            Dim names As ListBox = level(2), codes As ListBox = level(3)
            ' The names are added as "A", "A" and then "B", and index 1 picks the later "A". The
            ' kept codes, code(0) and code(2), show that the selected row was removed, not the
            ' first row with that name.
            Add(level(0), level(1), "A", "A", "B")
            Dim code = Items(codes)
            names.SelectedIndex = 1
            OnModal(Click("Yes"))
            CType(level(4), Button).PerformClick()

            Assert.Equal({"A", code(0), "B", code(2)}, Pairs(names, codes))
            ' The selected row itself is gone, so no other entry is left selected for a next removal.
            Assert.Equal(-1, names.SelectedIndex)
        Next
    End Sub

    <Fact>
    Public Sub ASubLevelWhoseParentIsNotListedIsNotSaved()
        Cats.Show()
        Add(Cats.TextBox1, Cats.btnAdd1, "А")
        Cats.btnSave.PerformClick()
        DoubleClick(Cats.ListBox1, 0)
        Add(Cats.TextBox2, Cats.btnAdd2, "x")
        Cats.btnSave2.PerformClick()
        ' Three answers are queued in order: OK for the message on the first refused save, Yes for
        ' the removal, and OK for the second message.
        OnModal(Click("OK"), Click("Yes"), Click("OK"))

        ' Reopened: level two is not open, so what is typed there belongs to no entry yet.
        Reopen()
        Add(Cats.TextBox2, Cats.btnAdd2, "y")
        Cats.btnSave2.PerformClick()
        ' The parent was removed after its level opened.
        DoubleClick(Cats.ListBox1, 0)
        Cats.btnRemove1.PerformClick()
        Add(Cats.TextBox2, Cats.btnAdd2, "z")
        Cats.btnSave2.PerformClick()

        Dim onDisk = Directory.GetFiles(DataFile("C:\Copywriter_data\categories")).SelectMany(Function(f) File.ReadAllLines(f))
        Assert.DoesNotContain("y", onDisk)
        Assert.DoesNotContain("z", onDisk)
        ' There are three windows: the same hint for both refused saves and the removal prompt
        ' between them. Neither y nor z reaches any file.
        Assert.Equal(3, Seen.Count)
        Assert.Equal("За създаване на подкатегория - кликнете двойно на елемент от предходен списък", Seen(0))
        Assert.Equal(Seen(0), Seen(2))
    End Sub

    <Fact>
    Public Sub ProducersAreAddedMovedRemovedSavedAndComeBack()
        Forms.FormProducers.Show()
        Dim p = Forms.FormProducers
        Add(p.TextBox1, p.btnAddProducer, "Philips", "Тесла", "Sony")
        Dim philips = p.ListProdCode.Items(0)
        p.ListProducer.SelectedIndex = 0
        ' Moving Philips down gives Тесла, Philips, Sony, and moving Sony up gives Тесла, Sony,
        ' Philips. The removal then takes Sony, so the selection moved with it, leaving Тесла and
        ' Philips.
        p.btnDown.PerformClick()
        p.ListProducer.SelectedIndex = 2
        p.btnUpp.PerformClick()
        OnModal(Click("Yes"))
        p.btnRemoveProducer.PerformClick()
        p.btnSaveP.PerformClick()
        Dim saved = Pairs(p.ListProducer, p.ListProdCode)
        ' p keeps the closed form, whose code list still holds Тесла's code for the check below.
        p.Close()
        Assert.False(ProducersOpen)

        Forms.FormProducers.Show()
        Assert.True(ProducersOpen)
        Assert.Equal({"Тесла", p.ListProdCode.Items(0), "Philips", philips}, saved)
        Assert.Equal(saved, Lines("C:\Copywriter_data\producers.dat"))
        Assert.Equal(saved, Pairs(Forms.FormProducers.ListProducer, Forms.FormProducers.ListProdCode))
    End Sub

    <Fact>
    Public Sub AReaderSkipsEntriesWithAnEmptyNameAndKeepsTheRestPaired()
        ' The lines read as A, 1, "", "", B, 2, C, with both LF and CRLF breaks. The pair with an
        ' empty name is skipped, and C, lacking a code line, is dropped, which leaves two pairs.
        File.WriteAllText(DataFile("C:\Copywriter_data\producers.dat"), "A" & vbLf & "1" & vbLf & vbLf & vbLf & "B" & vbCrLf & "2" & vbCrLf & "C")
        Forms.FormProducers.Show()
        Assert.Equal({"A", "1", "B", "2"}, Pairs(Forms.FormProducers.ListProducer, Forms.FormProducers.ListProdCode))
        Assert.Equal(2, Forms.FormProducers.ListProdCode.Items.Count)
    End Sub

    <Fact>
    Public Sub GenerateNameGivesADifferentFileSafeCodeEachCall()
        ' GenerateName leaves its result in symbolchr, so the first value is copied before the
        ' second call replaces it.
        GenerateName()
        Dim first = symbolchr
        GenerateName()
        Assert.Matches("^[0-9a-f]{32}$", first)
        Assert.NotEqual(first, symbolchr)
    End Sub

End Class
