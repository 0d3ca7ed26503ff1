''' <summary>
''' Registration dialog. TextBox1 shows this machine's number, the one an activation code is
''' bought for; the code typed in TextBox2 is checked by Stat.
''' </summary>
Public Class Form2

    Private Sub Form2_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        GetSerial()
        TextBox1.Text = cpu_sum
    End Sub

    Private Sub btnRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegister.Click
        Stat()
    End Sub

End Class
