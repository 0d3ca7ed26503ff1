' TEMPORARY skeleton so the build passes while Module1 and FormRename are written; delete then.
Module Skel_Cats
    Public symbolchr As String, FormsOpen As Boolean, FormsOpen2 As Boolean, RenameItem As String
    Sub GenerateName()
        symbolchr = Guid.NewGuid().ToString("N")
    End Sub
    Sub GetDataListOne()
    End Sub
    Sub AddCategoryTwo()
    End Sub
    Sub AddCategoryThree()
    End Sub
    Sub AddCategoryFour()
    End Sub
    Sub SaveCat01()
    End Sub
    Sub SaveCat02()
    End Sub
    Sub SaveCat03()
    End Sub
    Sub SaveCat04()
    End Sub
    Sub OpenProducers()
    End Sub
    Sub SaveProducer()
    End Sub
End Module
Public Class FormRename
    Inherits Form
End Class
