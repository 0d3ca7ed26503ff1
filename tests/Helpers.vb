Imports System.Reflection

''' <summary>
''' Test helpers: a fresh data tree as the start command makes it, and answers for the modal
''' windows (MsgBox, dialogs) that the program opens, so that no test waits for a click.
''' </summary>
Friend Module Helpers

    ''' <summary>Texts of the modal windows met since the last Fresh: a MsgBox's message, else the window's title.</summary>
    Public Seen As New List(Of String)
    Private ReadOnly Steps As New Queue(Of Action(Of Form))
    ''' <summary>The program's default form instances (Electronics, FormBooks, ...).</summary>
    ReadOnly Property Forms As Global.Copywriter.My.MyProject.MyForms
        Get
            Return Global.Copywriter.My.MyProject.Forms
        End Get
    End Property

    Private busy As Boolean
    Private WithEvents Watcher As New Timer With {.Interval = 100}

    ''' <summary>
    ''' Makes a new working folder holding an empty C:/Copywriter_data tree, as the start command
    ''' does, and drops the program's default form instances so each test starts clean.
    ''' </summary>
    Sub Fresh()
        Dim dir As String = Path.Combine(Path.GetTempPath(), "copywriter-test-" & Guid.NewGuid().ToString("N"))
        For Each folder As String In {"electronic/library", "electronic_images", "Temp", "categories", "books", "images"}
            Directory.CreateDirectory(Path.Combine(dir, "C:/Copywriter_data/" & folder))
        Next
        Environment.CurrentDirectory = dir
        For Each p As PropertyInfo In Forms.GetType().GetProperties()
            If GetType(Form).IsAssignableFrom(p.PropertyType) Then p.SetValue(Forms, Nothing)
        Next
        ' Dropping a form does not close it, so the flags its closing clears are reset here.
        BooksOpen = False
        ElectronicOpen = False
        CategoriesOpen = False
        ProducersOpen = False
        Seen.Clear()
        Steps.Clear()
        Watcher.Start()
    End Sub

    ''' <summary>A file of the data tree, by the path the program names with backslashes.</summary>
    Function DataFile(ByVal programPath As String) As String
        Return Path.Combine(Environment.CurrentDirectory, programPath.Replace("\", "/"))
    End Function

    ''' <summary>What to do with the next modal windows, in order of their opening.</summary>
    Sub OnModal(ByVal ParamArray actions() As Action(Of Form))
        For Each a In actions
            Steps.Enqueue(a)
        Next
    End Sub

    ''' <summary>Clicks the button of that text ("Yes", "No", "OK" on a MsgBox).</summary>
    Function Click(ByVal text As String) As Action(Of Form)
        Return Sub(f) FindButton(f, text).PerformClick()
    End Function

    Private Function FindButton(ByVal parent As Control, ByVal text As String) As Button
        For Each c As Control In parent.Controls
            If TypeOf c Is Button AndAlso c.Text = text Then Return c
            Dim inner As Button = FindButton(c, text)
            If inner IsNot Nothing Then Return inner
        Next
        Return Nothing
    End Function

    Private Sub Watcher_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Watcher.Tick
        Dim top As Form = Nothing
        For Each f As Form In Application.OpenForms
            If f.Modal AndAlso f.Visible Then top = f
        Next
        If top Is Nothing OrElse busy Then Exit Sub
        busy = True
        Dim field As FieldInfo = top.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Seen.Add(If(field Is Nothing, top.Text, CStr(field.GetValue(top))))
        ' A window nobody planned for is closed, so that no run waits for a click.
        Dim act As Action(Of Form) = If(Steps.Count > 0, Steps.Dequeue(), Sub(f) f.Close())
        ' Run after this tick returns; a window the step opens is answered by a later tick.
        top.BeginInvoke(New Action(Sub()
                                       busy = False
                                       act(top)
                                   End Sub))
    End Sub

End Module
