''' <summary>
''' Shows the text held in the shared ExportTxtData in a text box, and lets the user copy it to the
''' clipboard or save it to a file. The caller must fill ExportTxtData before the form opens. Load
''' copies it into the box and FormClosing clears it, so each opening shows only the text set for
''' that export.
''' </summary>
Public Class FormExportText

    Private Sub FormExportText_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ExportTxtData = ""
    End Sub

    Private Sub FormExportText_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBox1.Text = ExportTxtData
    End Sub

    Private Sub btnCopyText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopyText.Click
        ' Clipboard.SetText throws on an empty string or when the clipboard is in use; errors are
        ' ignored, so the click then does nothing.
        On Error Resume Next
        Clipboard.SetText(TextBox1.Text)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnSaveAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveAs.Click
        Dim sfd As New SaveFileDialog()
        sfd.Filter = "Text files (*.txt)|*.txt|All files (*.*)|*.*"
        sfd.DefaultExt = "txt"
        If sfd.ShowDialog() = DialogResult.OK Then
            Dim sw As New IO.StreamWriter(sfd.FileName)
            ' Writes the shared string rather than the text box contents, and WriteLine adds a
            ' trailing line break to the file.
            sw.WriteLine(ExportTxtData)
            sw.Close()
        End If
    End Sub

End Class
