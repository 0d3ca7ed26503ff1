Imports System.IO

''' <summary>
''' Shared state and routines for the category and producer editors, and the code generator the
''' other modules use too. A list file holds two lines an entry, the name then the code (name1,
''' code1, name2, code2, ...). Level one of the category tree is categories.dat; the sub-level of
''' an entry is the file named after that entry's code.
''' </summary>
Module Module1

    ''' <summary>The last code GenerateName made: 32 hex digits, valid in a file name.</summary>
    Public symbolchr As String
    ''' <summary>True while FormEditCategories is open.</summary>
    Public CategoriesOpen As Boolean = False
    ''' <summary>True while FormProducers is open.</summary>
    Public ProducersOpen As Boolean = False
    ''' <summary>The level FormRename renames, "1" to "4".</summary>
    Public RenameItem As String
    ''' <summary>
    ''' Codes of the entries whose sub-levels are open in ListBox2, ListBox3 and ListBox4. Empty
    ''' while that level is not open. SaveCat02 to SaveCat04 write to these files even if the
    ''' selection above has moved since.
    ''' </summary>
    Public ParentCat02 As String = ""
    Public ParentCat03 As String = ""
    Public ParentCat04 As String = ""
    Public SaveItems As String

    Function GenerateName() As Integer

        ' A new GUID on each call, so two codes made in the same second still differ.
        symbolchr = Guid.NewGuid().ToString("N")

    End Function

    Function GetDataListOne() As Integer

        On Error Resume Next

        ' No sub-level is open yet, so no sub-level save may reuse a parent of an earlier visit.
        ParentCat02 = ""
        ParentCat03 = ""
        ParentCat04 = ""
        OpenItems("C:\Copywriter_data\categories\categories.dat", FormEditCategories.txtCatItems1, FormEditCategories.ListBox1, FormEditCategories.ListCatCode1)

    End Function

    Function AddCategoryTwo() As Integer

        On Error Resume Next

        ' The double click synced ListCatCode1 to the chosen name, so its text is the parent code.
        ParentCat02 = FormEditCategories.ListCatCode1.Text
        OpenItems("C:\Copywriter_data\categories\" & ParentCat02 & ".dat", FormEditCategories.txtCatItems2, FormEditCategories.ListBox2, FormEditCategories.ListCatCode2)

        ' The deeper levels belonged to the entry shown before, so they are emptied.
        ParentCat03 = ""
        FormEditCategories.ListBox3.Items.Clear()
        FormEditCategories.ListCatCode3.Items.Clear()
        FormEditCategories.txtCatItems3.Text = ""
        ParentCat04 = ""
        FormEditCategories.ListBox4.Items.Clear()
        FormEditCategories.ListCatCode4.Items.Clear()
        FormEditCategories.txtCatItems4.Text = ""

    End Function

    Function AddCategoryThree() As Integer

        On Error Resume Next

        ParentCat03 = FormEditCategories.ListCatCode2.Text
        OpenItems("C:\Copywriter_data\categories\" & ParentCat03 & ".dat", FormEditCategories.txtCatItems3, FormEditCategories.ListBox3, FormEditCategories.ListCatCode3)

        ParentCat04 = ""
        FormEditCategories.ListBox4.Items.Clear()
        FormEditCategories.ListCatCode4.Items.Clear()
        FormEditCategories.txtCatItems4.Text = ""

    End Function

    Function AddCategoryFour() As Integer

        On Error Resume Next

        ParentCat04 = FormEditCategories.ListCatCode3.Text
        OpenItems("C:\Copywriter_data\categories\" & ParentCat04 & ".dat", FormEditCategories.txtCatItems4, FormEditCategories.ListBox4, FormEditCategories.ListCatCode4)

    End Function

    Function SaveCat01() As Integer

        On Error Resume Next

        SaveItemsFile("C:\Copywriter_data\categories\categories.dat", FormEditCategories.txtCatItems1, FormEditCategories.ListBox1, FormEditCategories.ListCatCode1)

    End Function

    Function SaveCat02() As Integer

        On Error Resume Next

        ' A sub-level is written only while its parent entry is still listed above: entries added
        ' before any double click, or under a parent removed since, would make a file nobody reads.
        If FormEditCategories.ListCatCode1.Items.Contains(ParentCat02) = True Then
            SaveItemsFile("C:\Copywriter_data\categories\" & ParentCat02 & ".dat", FormEditCategories.txtCatItems2, FormEditCategories.ListBox2, FormEditCategories.ListCatCode2)
        Else
            MsgBox("За създаване на подкатегория - кликнете двойно на елемент от предходен списък", MsgBoxStyle.Information, "Copywriter")
        End If

    End Function

    Function SaveCat03() As Integer

        On Error Resume Next

        If FormEditCategories.ListCatCode2.Items.Contains(ParentCat03) = True Then
            SaveItemsFile("C:\Copywriter_data\categories\" & ParentCat03 & ".dat", FormEditCategories.txtCatItems3, FormEditCategories.ListBox3, FormEditCategories.ListCatCode3)
        Else
            MsgBox("За създаване на подкатегория - кликнете двойно на елемент от предходен списък", MsgBoxStyle.Information, "Copywriter")
        End If

    End Function

    Function SaveCat04() As Integer

        On Error Resume Next

        If FormEditCategories.ListCatCode3.Items.Contains(ParentCat04) = True Then
            SaveItemsFile("C:\Copywriter_data\categories\" & ParentCat04 & ".dat", FormEditCategories.txtCatItems4, FormEditCategories.ListBox4, FormEditCategories.ListCatCode4)
        Else
            MsgBox("За създаване на подкатегория - кликнете двойно на елемент от предходен списък", MsgBoxStyle.Information, "Copywriter")
        End If

    End Function

    Function OpenProducers() As Integer

        On Error Resume Next

        OpenItems("C:\Copywriter_data\producers.dat", FormProducers.txtProducerItems, FormProducers.ListProducer, FormProducers.ListProdCode)

    End Function

    Function SaveProducer() As Integer

        On Error Resume Next

        SaveItemsFile("C:\Copywriter_data\producers.dat", FormProducers.txtProducerItems, FormProducers.ListProducer, FormProducers.ListProdCode)

    End Function

    ''' <summary>
    ''' Fills a name list and its code list from a list file, through the hidden text box. A file
    ''' that does not exist yet gives empty lists.
    ''' </summary>
    Function OpenItems(ByVal FileItems As String, ByVal txtItems As TextBox, ByVal ListNames As ListBox, ByVal ListCodes As ListBox) As Integer

        ListNames.Items.Clear()
        ListCodes.Items.Clear()
        txtItems.Text = ""

        ' A file not written yet leaves the lists empty.
        If File.Exists(FileItems) = True Then
            Dim Chetch As New StreamReader(FileItems)
            txtItems.Text = Chetch.ReadToEnd()
            Chetch.Close()
            txtItems.Select(0, 0)
        End If

        ' Lines i and i + 1 are one entry. The last line break of the file gives an empty name
        ' line, which is skipped, as is a name without its code line.
        Dim ItemLines As String() = txtItems.Lines
        For i As Integer = 0 To ItemLines.Length - 2 Step 2
            If Not ItemLines(i) = "" Then
                ListNames.Items.Add(ItemLines(i))
                ListCodes.Items.Add(ItemLines(i + 1))
            End If
        Next

    End Function

    ''' <summary>
    ''' Writes a name list and its code list to a list file, name then code for each row, through
    ''' the hidden text box. The file is replaced.
    ''' </summary>
    Function SaveItemsFile(ByVal FileItems As String, ByVal txtItems As TextBox, ByVal ListNames As ListBox, ByVal ListCodes As ListBox) As Integer

        SaveItems = ""
        For i As Integer = 0 To ListNames.Items.Count - 1
            ' Raises if the code list is shorter, and then nothing is written.
            SaveItems = SaveItems & ListNames.Items(i) & vbCrLf & ListCodes.Items(i) & vbCrLf
        Next
        txtItems.Text = SaveItems

        ' UTF-8, which StreamReader reads by default, so the Cyrillic names survive.
        Dim Shtamp1 As New StreamWriter(FileItems)
        Shtamp1.Write(txtItems.Text)
        Shtamp1.Close()

    End Function

End Module
