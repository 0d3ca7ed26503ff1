''' <summary>
''' Checks that an unregistered copy blocks saving: each save first raises the registration window
''' and then a demo notice, and nothing reaches the data folders; a stored code that does not fit
''' this machine keeps the check closed.
''' </summary>
Public Class RegistrationTests

    Public Sub New()
        Fresh()
    End Sub

    <Fact>
    Public Sub UnregisteredSaveOfAPartOpensRegistrationRefusesAWrongCodeAndWritesNothing()
        Dim shownNumber As String = Nothing
        Forms.Electronics.Show()
        ' Reads the number the window shows, enters a wrong code and registers; the later steps OK
        ' the error, close the window and OK the demo notice.
        OnModal(Sub(f)
                    shownNumber = Forms.Form2.TextBox1.Text
                    Forms.Form2.TextBox2.Text = "12345"
                    Forms.Form2.btnRegister.PerformClick()
                End Sub,
                Click("OK"),
                Sub(f) f.Close(),
                Click("OK"))
        Forms.Electronics.btnSaveElectronic.PerformClick()

        Assert.False(String.IsNullOrEmpty(shownNumber))
        Assert.Equal(cpu_sum, shownNumber)
        Assert.Equal({"Регистрация на Copywriter", "Грешен активационен код!", "Регистрация на Copywriter"}, Seen.Take(3))
        Assert.StartsWith("Това е демо версия !", Seen(3))
        Assert.Empty(Directory.GetFiles(DataFile("C:\Copywriter_data\electronic")))
        ' No reg.dat is written either, so a refused code is not stored.
        Assert.False(File.Exists(DataFile("C:\Copywriter_data\Temp\reg.dat")))
    End Sub

    <Fact>
    Public Sub UnregisteredSaveOfABookShowsTheDemoNoticeAndWritesNothing()
        Forms.FormBooks.Show()
        Forms.FormBooks.txtBook.Text = "Под игото"
        OnModal(Sub(f) f.Close(), Click("OK"))
        Forms.FormBooks.btnSaveBook.PerformClick()

        Assert.Equal("Регистрация на Copywriter", Seen(0))
        Assert.StartsWith("Това е демо версия !", Seen(1))
        Assert.Empty(Directory.GetFiles(DataFile("C:\Copywriter_data\books")))
    End Sub

    <Fact>
    Public Sub ASavedCodeThatIsNotThisMachinesKeepsTheCheckClosed()
        File.WriteAllText(DataFile("C:\Copywriter_data\Temp\reg.dat"), "1" & vbCrLf)
        OnModal(Sub(f) f.Close())
        Stat2()
        Assert.Equal({"Регистрация на Copywriter"}, Seen)
        ' readf minus Reg2 stays non-zero after Stat2 reads the file.
        Assert.NotEqual(0.0, readf - Reg2)
    End Sub

End Class
