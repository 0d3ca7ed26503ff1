' TEMPORARY skeleton so the build passes while AddElement and AddDescr are written; delete then.
Module Skel_Elec
    Public NewCopy As String
End Module
Public Class AddElement
    Inherits Form
    Friend TextBox1 As New TextBox, TextBox2 As New TextBox, TextBox3 As New TextBox, TextBox4 As New TextBox, TextBox5 As New TextBox, TextBox6 As New TextBox, TextBox7 As New TextBox
    Friend ComboBox1 As New ComboBox, ComboBox2 As New ComboBox
End Class
Public Class AddDescr
    Inherits Form
    Friend ComboBox1 As New ComboBox, TextBox1 As New TextBox, TextBox2 As New TextBox, TextBox3 As New TextBox, TextBox4 As New TextBox, TextBox5 As New TextBox, TextBox6 As New TextBox, TextBox7 As New TextBox, TextBox8 As New TextBox, TextBox9 As New TextBox, TextBox10 As New TextBox, TextBox11 As New TextBox, TextBox12 As New TextBox
End Class
