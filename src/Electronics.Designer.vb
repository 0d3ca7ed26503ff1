<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Electronics
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Electronics))
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.txtSearchElectronic = New System.Windows.Forms.TextBox
        Me.btnSearch = New System.Windows.Forms.Button
        Me.ListOpenCat1 = New System.Windows.Forms.ComboBox
        Me.ListOpenCat2 = New System.Windows.Forms.ComboBox
        Me.ListOpenCat3 = New System.Windows.Forms.ComboBox
        Me.lblCategory = New System.Windows.Forms.Label
        Me.lbl01 = New System.Windows.Forms.Label
        Me.lbl02 = New System.Windows.Forms.Label
        Me.lbl03 = New System.Windows.Forms.Label
        Me.lbl04 = New System.Windows.Forms.Label
        Me.lbl05 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnLoadLibrary = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.lbl10 = New System.Windows.Forms.Label
        Me.lbl09 = New System.Windows.Forms.Label
        Me.lbl08 = New System.Windows.Forms.Label
        Me.lbl07 = New System.Windows.Forms.Label
        Me.lbl06 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txt10 = New System.Windows.Forms.TextBox
        Me.txt09 = New System.Windows.Forms.TextBox
        Me.txt08 = New System.Windows.Forms.TextBox
        Me.txt07 = New System.Windows.Forms.TextBox
        Me.txt06 = New System.Windows.Forms.TextBox
        Me.btnSaveElectronic = New System.Windows.Forms.Button
        Me.txt05 = New System.Windows.Forms.TextBox
        Me.BrowsePDF = New System.Windows.Forms.Button
        Me.RemovePDF = New System.Windows.Forms.Button
        Me.txtDataSheet = New System.Windows.Forms.TextBox
        Me.lblDataSheetLink = New System.Windows.Forms.Label
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.txt04 = New System.Windows.Forms.TextBox
        Me.txt03 = New System.Windows.Forms.TextBox
        Me.txt02 = New System.Windows.Forms.TextBox
        Me.txt01 = New System.Windows.Forms.TextBox
        Me.btnDelete = New System.Windows.Forms.Button
        Me.btnNew = New System.Windows.Forms.Button
        Me.ListCategory1 = New System.Windows.Forms.ListBox
        Me.ListCategory2 = New System.Windows.Forms.ListBox
        Me.ListCategory3 = New System.Windows.Forms.ListBox
        Me.txtCategory1 = New System.Windows.Forms.TextBox
        Me.txtCategory2 = New System.Windows.Forms.TextBox
        Me.txtCategory3 = New System.Windows.Forms.TextBox
        Me.txtOpenFiles = New System.Windows.Forms.TextBox
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.ListName = New System.Windows.Forms.ListBox
        Me.ListFind = New System.Windows.Forms.ListBox
        Me.ListFiles = New System.Windows.Forms.ListBox
        Me.btnEdit = New System.Windows.Forms.Button
        Me.criterion3 = New System.Windows.Forms.ComboBox
        Me.txtPicCover = New System.Windows.Forms.TextBox
        Me.RemoveCover = New System.Windows.Forms.Button
        Me.BrowseCover = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.Label8 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel
        Me.btnShowAll = New System.Windows.Forms.Button
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.lblNoImg = New System.Windows.Forms.Label
        Me.lblNoFile = New System.Windows.Forms.Label
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.MnuCopyElectronicsPicsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.BackgroundColor = System.Drawing.SystemColors.Window
        Me.DataGridView1.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Single
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(12, 65)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.Size = New System.Drawing.Size(880, 210)
        Me.DataGridView1.TabIndex = 7
        '
        'txtSearchElectronic
        '
        Me.txtSearchElectronic.Location = New System.Drawing.Point(179, 12)
        Me.txtSearchElectronic.MaxLength = 30
        Me.txtSearchElectronic.Name = "txtSearchElectronic"
        Me.txtSearchElectronic.Size = New System.Drawing.Size(220, 20)
        Me.txtSearchElectronic.TabIndex = 0
        '
        'btnSearch
        '
        Me.btnSearch.Image = CType(resources.GetObject("btnSearch.Image"), System.Drawing.Image)
        Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch.Location = New System.Drawing.Point(550, 10)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(75, 23)
        Me.btnSearch.TabIndex = 2
        Me.btnSearch.Text = "Търси"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'ListOpenCat1
        '
        Me.ListOpenCat1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListOpenCat1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ListOpenCat1.FormattingEnabled = True
        Me.ListOpenCat1.Location = New System.Drawing.Point(179, 38)
        Me.ListOpenCat1.Name = "ListOpenCat1"
        Me.ListOpenCat1.Size = New System.Drawing.Size(220, 21)
        Me.ListOpenCat1.TabIndex = 3
        '
        'ListOpenCat2
        '
        Me.ListOpenCat2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListOpenCat2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ListOpenCat2.FormattingEnabled = True
        Me.ListOpenCat2.Location = New System.Drawing.Point(405, 39)
        Me.ListOpenCat2.Name = "ListOpenCat2"
        Me.ListOpenCat2.Size = New System.Drawing.Size(220, 21)
        Me.ListOpenCat2.TabIndex = 4
        '
        'ListOpenCat3
        '
        Me.ListOpenCat3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListOpenCat3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ListOpenCat3.FormattingEnabled = True
        Me.ListOpenCat3.Location = New System.Drawing.Point(631, 39)
        Me.ListOpenCat3.Name = "ListOpenCat3"
        Me.ListOpenCat3.Size = New System.Drawing.Size(220, 21)
        Me.ListOpenCat3.TabIndex = 5
        '
        'lblCategory
        '
        Me.lblCategory.AutoSize = True
        Me.lblCategory.Location = New System.Drawing.Point(9, 41)
        Me.lblCategory.Name = "lblCategory"
        Me.lblCategory.Size = New System.Drawing.Size(144, 13)
        Me.lblCategory.TabIndex = 34
        Me.lblCategory.Text = "Покажи според категории:"
        '
        'lbl01
        '
        Me.lbl01.AutoSize = True
        Me.lbl01.Location = New System.Drawing.Point(7, 39)
        Me.lbl01.Name = "lbl01"
        Me.lbl01.Size = New System.Drawing.Size(16, 13)
        Me.lbl01.TabIndex = 37
        Me.lbl01.Text = "---"
        '
        'lbl02
        '
        Me.lbl02.AutoSize = True
        Me.lbl02.Location = New System.Drawing.Point(7, 65)
        Me.lbl02.Name = "lbl02"
        Me.lbl02.Size = New System.Drawing.Size(16, 13)
        Me.lbl02.TabIndex = 38
        Me.lbl02.Text = "---"
        '
        'lbl03
        '
        Me.lbl03.AutoSize = True
        Me.lbl03.Location = New System.Drawing.Point(7, 91)
        Me.lbl03.Name = "lbl03"
        Me.lbl03.Size = New System.Drawing.Size(16, 13)
        Me.lbl03.TabIndex = 39
        Me.lbl03.Text = "---"
        '
        'lbl04
        '
        Me.lbl04.AutoSize = True
        Me.lbl04.Location = New System.Drawing.Point(7, 117)
        Me.lbl04.Name = "lbl04"
        Me.lbl04.Size = New System.Drawing.Size(16, 13)
        Me.lbl04.TabIndex = 40
        Me.lbl04.Text = "---"
        '
        'lbl05
        '
        Me.lbl05.AutoSize = True
        Me.lbl05.Location = New System.Drawing.Point(7, 143)
        Me.lbl05.Name = "lbl05"
        Me.lbl05.Size = New System.Drawing.Size(16, 13)
        Me.lbl05.TabIndex = 41
        Me.lbl05.Text = "---"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnLoadLibrary)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.lbl10)
        Me.GroupBox1.Controls.Add(Me.lbl09)
        Me.GroupBox1.Controls.Add(Me.lbl08)
        Me.GroupBox1.Controls.Add(Me.lbl07)
        Me.GroupBox1.Controls.Add(Me.lbl06)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txt10)
        Me.GroupBox1.Controls.Add(Me.txt09)
        Me.GroupBox1.Controls.Add(Me.txt08)
        Me.GroupBox1.Controls.Add(Me.txt07)
        Me.GroupBox1.Controls.Add(Me.txt06)
        Me.GroupBox1.Controls.Add(Me.btnSaveElectronic)
        Me.GroupBox1.Controls.Add(Me.txt05)
        Me.GroupBox1.Controls.Add(Me.BrowsePDF)
        Me.GroupBox1.Controls.Add(Me.RemovePDF)
        Me.GroupBox1.Controls.Add(Me.txtDataSheet)
        Me.GroupBox1.Controls.Add(Me.lblDataSheetLink)
        Me.GroupBox1.Controls.Add(Me.CheckBox2)
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox1.Controls.Add(Me.txt04)
        Me.GroupBox1.Controls.Add(Me.txt03)
        Me.GroupBox1.Controls.Add(Me.txt02)
        Me.GroupBox1.Controls.Add(Me.txt01)
        Me.GroupBox1.Controls.Add(Me.lbl01)
        Me.GroupBox1.Controls.Add(Me.lbl02)
        Me.GroupBox1.Controls.Add(Me.lbl05)
        Me.GroupBox1.Controls.Add(Me.lbl03)
        Me.GroupBox1.Controls.Add(Me.lbl04)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 310)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(660, 279)
        Me.GroupBox1.TabIndex = 12
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ТЕХНИЧЕСКА СПЕЦИФИКАЦИЯ :"
        '
        'btnLoadLibrary
        '
        Me.btnLoadLibrary.Location = New System.Drawing.Point(6, 191)
        Me.btnLoadLibrary.Name = "btnLoadLibrary"
        Me.btnLoadLibrary.Size = New System.Drawing.Size(150, 50)
        Me.btnLoadLibrary.TabIndex = 87
        Me.btnLoadLibrary.Text = "Зареди надписи за спецификация от библиотека ..."
        Me.btnLoadLibrary.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(434, 212)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(45, 55)
        Me.Button2.TabIndex = 28
        Me.Button2.UseVisualStyleBackColor = True
        '
        'lbl10
        '
        Me.lbl10.AutoSize = True
        Me.lbl10.Location = New System.Drawing.Point(344, 143)
        Me.lbl10.Name = "lbl10"
        Me.lbl10.Size = New System.Drawing.Size(16, 13)
        Me.lbl10.TabIndex = 46
        Me.lbl10.Text = "---"
        '
        'lbl09
        '
        Me.lbl09.AutoSize = True
        Me.lbl09.Location = New System.Drawing.Point(344, 117)
        Me.lbl09.Name = "lbl09"
        Me.lbl09.Size = New System.Drawing.Size(16, 13)
        Me.lbl09.TabIndex = 45
        Me.lbl09.Text = "---"
        '
        'lbl08
        '
        Me.lbl08.AutoSize = True
        Me.lbl08.Location = New System.Drawing.Point(344, 91)
        Me.lbl08.Name = "lbl08"
        Me.lbl08.Size = New System.Drawing.Size(16, 13)
        Me.lbl08.TabIndex = 44
        Me.lbl08.Text = "---"
        '
        'lbl07
        '
        Me.lbl07.AutoSize = True
        Me.lbl07.Location = New System.Drawing.Point(344, 65)
        Me.lbl07.Name = "lbl07"
        Me.lbl07.Size = New System.Drawing.Size(16, 13)
        Me.lbl07.TabIndex = 43
        Me.lbl07.Text = "---"
        '
        'lbl06
        '
        Me.lbl06.AutoSize = True
        Me.lbl06.Location = New System.Drawing.Point(344, 39)
        Me.lbl06.Name = "lbl06"
        Me.lbl06.Size = New System.Drawing.Size(16, 13)
        Me.lbl06.TabIndex = 42
        Me.lbl06.Text = "---"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 167)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(91, 13)
        Me.Label1.TabIndex = 35
        Me.Label1.Text = "Тип захранване:"
        '
        'txt10
        '
        Me.txt10.Location = New System.Drawing.Point(504, 140)
        Me.txt10.MaxLength = 300
        Me.txt10.Name = "txt10"
        Me.txt10.Size = New System.Drawing.Size(150, 20)
        Me.txt10.TabIndex = 22
        '
        'txt09
        '
        Me.txt09.Location = New System.Drawing.Point(504, 114)
        Me.txt09.MaxLength = 300
        Me.txt09.Name = "txt09"
        Me.txt09.Size = New System.Drawing.Size(150, 20)
        Me.txt09.TabIndex = 21
        '
        'txt08
        '
        Me.txt08.Location = New System.Drawing.Point(504, 88)
        Me.txt08.MaxLength = 300
        Me.txt08.Name = "txt08"
        Me.txt08.Size = New System.Drawing.Size(150, 20)
        Me.txt08.TabIndex = 20
        '
        'txt07
        '
        Me.txt07.Location = New System.Drawing.Point(504, 62)
        Me.txt07.MaxLength = 300
        Me.txt07.Name = "txt07"
        Me.txt07.Size = New System.Drawing.Size(150, 20)
        Me.txt07.TabIndex = 19
        '
        'txt06
        '
        Me.txt06.Location = New System.Drawing.Point(504, 36)
        Me.txt06.MaxLength = 300
        Me.txt06.Name = "txt06"
        Me.txt06.Size = New System.Drawing.Size(150, 20)
        Me.txt06.TabIndex = 18
        '
        'btnSaveElectronic
        '
        Me.btnSaveElectronic.Location = New System.Drawing.Point(579, 215)
        Me.btnSaveElectronic.Name = "btnSaveElectronic"
        Me.btnSaveElectronic.Size = New System.Drawing.Size(75, 55)
        Me.btnSaveElectronic.TabIndex = 29
        Me.btnSaveElectronic.Text = "ЗАПИШИ !"
        Me.btnSaveElectronic.UseVisualStyleBackColor = True
        '
        'txt05
        '
        Me.txt05.Location = New System.Drawing.Point(167, 140)
        Me.txt05.MaxLength = 300
        Me.txt05.Name = "txt05"
        Me.txt05.Size = New System.Drawing.Size(150, 20)
        Me.txt05.TabIndex = 17
        '
        'BrowsePDF
        '
        Me.BrowsePDF.Location = New System.Drawing.Point(263, 244)
        Me.BrowsePDF.Name = "BrowsePDF"
        Me.BrowsePDF.Size = New System.Drawing.Size(90, 23)
        Me.BrowsePDF.TabIndex = 26
        Me.BrowsePDF.Text = "Избери PDF..."
        Me.BrowsePDF.UseVisualStyleBackColor = True
        '
        'RemovePDF
        '
        Me.RemovePDF.Location = New System.Drawing.Point(358, 244)
        Me.RemovePDF.Name = "RemovePDF"
        Me.RemovePDF.Size = New System.Drawing.Size(70, 23)
        Me.RemovePDF.TabIndex = 27
        Me.RemovePDF.Text = "Премахни"
        Me.RemovePDF.UseVisualStyleBackColor = True
        '
        'txtDataSheet
        '
        Me.txtDataSheet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDataSheet.Location = New System.Drawing.Point(107, 247)
        Me.txtDataSheet.MaxLength = 1000
        Me.txtDataSheet.Name = "txtDataSheet"
        Me.txtDataSheet.ReadOnly = True
        Me.txtDataSheet.Size = New System.Drawing.Size(150, 20)
        Me.txtDataSheet.TabIndex = 25
        '
        'lblDataSheetLink
        '
        Me.lblDataSheetLink.AutoSize = True
        Me.lblDataSheetLink.Location = New System.Drawing.Point(7, 249)
        Me.lblDataSheetLink.Name = "lblDataSheetLink"
        Me.lblDataSheetLink.Size = New System.Drawing.Size(94, 13)
        Me.lblDataSheetLink.TabIndex = 47
        Me.lblDataSheetLink.Text = "PDF, DOCX, TXT:"
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(255, 166)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(77, 17)
        Me.CheckBox2.TabIndex = 24
        Me.CheckBox2.Text = "Общ Анод"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(167, 166)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(82, 17)
        Me.CheckBox1.TabIndex = 23
        Me.CheckBox1.Text = "Общ Катод"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'txt04
        '
        Me.txt04.Location = New System.Drawing.Point(167, 114)
        Me.txt04.MaxLength = 300
        Me.txt04.Name = "txt04"
        Me.txt04.Size = New System.Drawing.Size(150, 20)
        Me.txt04.TabIndex = 16
        '
        'txt03
        '
        Me.txt03.Location = New System.Drawing.Point(167, 88)
        Me.txt03.MaxLength = 300
        Me.txt03.Name = "txt03"
        Me.txt03.Size = New System.Drawing.Size(150, 20)
        Me.txt03.TabIndex = 15
        '
        'txt02
        '
        Me.txt02.Location = New System.Drawing.Point(167, 62)
        Me.txt02.MaxLength = 300
        Me.txt02.Name = "txt02"
        Me.txt02.Size = New System.Drawing.Size(150, 20)
        Me.txt02.TabIndex = 14
        '
        'txt01
        '
        Me.txt01.Location = New System.Drawing.Point(167, 36)
        Me.txt01.MaxLength = 300
        Me.txt01.Name = "txt01"
        Me.txt01.Size = New System.Drawing.Size(150, 20)
        Me.txt01.TabIndex = 13
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(791, 281)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(100, 23)
        Me.btnDelete.TabIndex = 11
        Me.btnDelete.Text = "Изтрий"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnNew
        '
        Me.btnNew.Location = New System.Drawing.Point(685, 281)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(100, 23)
        Me.btnNew.TabIndex = 10
        Me.btnNew.Text = "Нов"
        Me.btnNew.UseVisualStyleBackColor = True
        '
        'ListCategory1
        '
        Me.ListCategory1.FormattingEnabled = True
        Me.ListCategory1.Location = New System.Drawing.Point(12, 599)
        Me.ListCategory1.Name = "ListCategory1"
        Me.ListCategory1.Size = New System.Drawing.Size(79, 30)
        Me.ListCategory1.TabIndex = 26
        Me.ListCategory1.Visible = False
        '
        'ListCategory2
        '
        Me.ListCategory2.FormattingEnabled = True
        Me.ListCategory2.Location = New System.Drawing.Point(97, 596)
        Me.ListCategory2.Name = "ListCategory2"
        Me.ListCategory2.Size = New System.Drawing.Size(74, 30)
        Me.ListCategory2.TabIndex = 27
        Me.ListCategory2.Visible = False
        '
        'ListCategory3
        '
        Me.ListCategory3.FormattingEnabled = True
        Me.ListCategory3.Location = New System.Drawing.Point(177, 596)
        Me.ListCategory3.Name = "ListCategory3"
        Me.ListCategory3.Size = New System.Drawing.Size(77, 30)
        Me.ListCategory3.TabIndex = 28
        Me.ListCategory3.Visible = False
        '
        'txtCategory1
        '
        Me.txtCategory1.Location = New System.Drawing.Point(260, 595)
        Me.txtCategory1.Multiline = True
        Me.txtCategory1.Name = "txtCategory1"
        Me.txtCategory1.Size = New System.Drawing.Size(56, 30)
        Me.txtCategory1.TabIndex = 29
        Me.txtCategory1.Visible = False
        '
        'txtCategory2
        '
        Me.txtCategory2.Location = New System.Drawing.Point(322, 595)
        Me.txtCategory2.Multiline = True
        Me.txtCategory2.Name = "txtCategory2"
        Me.txtCategory2.Size = New System.Drawing.Size(56, 30)
        Me.txtCategory2.TabIndex = 29
        Me.txtCategory2.Visible = False
        '
        'txtCategory3
        '
        Me.txtCategory3.Location = New System.Drawing.Point(384, 595)
        Me.txtCategory3.Multiline = True
        Me.txtCategory3.Name = "txtCategory3"
        Me.txtCategory3.Size = New System.Drawing.Size(56, 30)
        Me.txtCategory3.TabIndex = 29
        Me.txtCategory3.Visible = False
        '
        'txtOpenFiles
        '
        Me.txtOpenFiles.Location = New System.Drawing.Point(446, 596)
        Me.txtOpenFiles.Multiline = True
        Me.txtOpenFiles.Name = "txtOpenFiles"
        Me.txtOpenFiles.Size = New System.Drawing.Size(56, 21)
        Me.txtOpenFiles.TabIndex = 29
        Me.txtOpenFiles.Visible = False
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(859, 372)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(52, 30)
        Me.ListBox1.TabIndex = 30
        Me.ListBox1.Visible = False
        '
        'ListName
        '
        Me.ListName.FormattingEnabled = True
        Me.ListName.Location = New System.Drawing.Point(859, 312)
        Me.ListName.Name = "ListName"
        Me.ListName.Size = New System.Drawing.Size(52, 30)
        Me.ListName.TabIndex = 72
        Me.ListName.Visible = False
        '
        'ListFind
        '
        Me.ListFind.FormattingEnabled = True
        Me.ListFind.Location = New System.Drawing.Point(859, 401)
        Me.ListFind.Name = "ListFind"
        Me.ListFind.Size = New System.Drawing.Size(52, 30)
        Me.ListFind.TabIndex = 71
        Me.ListFind.Visible = False
        '
        'ListFiles
        '
        Me.ListFiles.FormattingEnabled = True
        Me.ListFiles.Location = New System.Drawing.Point(859, 346)
        Me.ListFiles.Name = "ListFiles"
        Me.ListFiles.Size = New System.Drawing.Size(52, 30)
        Me.ListFiles.TabIndex = 70
        Me.ListFiles.Visible = False
        '
        'btnEdit
        '
        Me.btnEdit.Location = New System.Drawing.Point(393, 281)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(100, 23)
        Me.btnEdit.TabIndex = 8
        Me.btnEdit.Text = "Редактирай"
        Me.btnEdit.UseVisualStyleBackColor = True
        '
        'criterion3
        '
        Me.criterion3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.criterion3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.criterion3.FormattingEnabled = True
        Me.criterion3.Location = New System.Drawing.Point(405, 12)
        Me.criterion3.Name = "criterion3"
        Me.criterion3.Size = New System.Drawing.Size(139, 21)
        Me.criterion3.TabIndex = 1
        '
        'txtPicCover
        '
        Me.txtPicCover.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPicCover.Location = New System.Drawing.Point(684, 525)
        Me.txtPicCover.MaxLength = 1000
        Me.txtPicCover.Name = "txtPicCover"
        Me.txtPicCover.ReadOnly = True
        Me.txtPicCover.Size = New System.Drawing.Size(208, 20)
        Me.txtPicCover.TabIndex = 30
        '
        'RemoveCover
        '
        Me.RemoveCover.Location = New System.Drawing.Point(820, 551)
        Me.RemoveCover.Name = "RemoveCover"
        Me.RemoveCover.Size = New System.Drawing.Size(71, 23)
        Me.RemoveCover.TabIndex = 32
        Me.RemoveCover.Text = "Премахни"
        Me.RemoveCover.UseVisualStyleBackColor = True
        '
        'BrowseCover
        '
        Me.BrowseCover.Image = CType(resources.GetObject("BrowseCover.Image"), System.Drawing.Image)
        Me.BrowseCover.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BrowseCover.Location = New System.Drawing.Point(684, 551)
        Me.BrowseCover.Name = "BrowseCover"
        Me.BrowseCover.Size = New System.Drawing.Size(130, 23)
        Me.BrowseCover.TabIndex = 31
        Me.BrowseCover.Text = "Избери снимка..."
        Me.BrowseCover.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(9, 15)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(164, 13)
        Me.Label8.TabIndex = 33
        Me.Label8.Text = "Търси по обща спецификация:"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(856, 37)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(35, 23)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = ">>"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.Honeydew
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3, Me.ToolStripStatusLabel4, Me.ToolStripStatusLabel5, Me.ToolStripStatusLabel6})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 619)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(909, 22)
        Me.StatusStrip1.TabIndex = 82
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(121, 17)
        Me.ToolStripStatusLabel1.Text = "Всичко компоненти:"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(67, 17)
        Me.ToolStripStatusLabel2.Text = "Намерени:"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.ForeColor = System.Drawing.Color.Green
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(73, 17)
        Me.ToolStripStatusLabel3.Text = "Добавен на:"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.ForeColor = System.Drawing.Color.Green
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(17, 17)
        Me.ToolStripStatusLabel4.Text = "--"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.ForeColor = System.Drawing.Color.Blue
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(103, 17)
        Me.ToolStripStatusLabel5.Text = "Актуализиран на:"
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.ForeColor = System.Drawing.Color.Blue
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(17, 17)
        Me.ToolStripStatusLabel6.Text = "--"
        '
        'btnShowAll
        '
        Me.btnShowAll.ForeColor = System.Drawing.Color.Blue
        Me.btnShowAll.Location = New System.Drawing.Point(499, 281)
        Me.btnShowAll.Name = "btnShowAll"
        Me.btnShowAll.Size = New System.Drawing.Size(180, 23)
        Me.btnShowAll.TabIndex = 9
        Me.btnShowAll.Text = "Покажи от всички категории"
        Me.btnShowAll.UseVisualStyleBackColor = True
        '
        'OpenFileDialog2
        '
        Me.OpenFileDialog2.FileName = "OpenFileDialog2"
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(685, 312)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(207, 207)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 84
        Me.PictureBox1.TabStop = False
        '
        'lblNoImg
        '
        Me.lblNoImg.Location = New System.Drawing.Point(722, 405)
        Me.lblNoImg.Name = "lblNoImg"
        Me.lblNoImg.Size = New System.Drawing.Size(143, 35)
        Me.lblNoImg.TabIndex = 86
        Me.lblNoImg.Text = "Няма избрана снмка за визуализация"
        Me.lblNoImg.Visible = False
        '
        'lblNoFile
        '
        Me.lblNoFile.ForeColor = System.Drawing.Color.Red
        Me.lblNoFile.Location = New System.Drawing.Point(722, 398)
        Me.lblNoFile.Name = "lblNoFile"
        Me.lblNoFile.Size = New System.Drawing.Size(143, 34)
        Me.lblNoFile.TabIndex = 85
        Me.lblNoFile.Text = "Посочения файл за снимка не е намерен"
        Me.lblNoFile.Visible = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuCopyElectronicsPicsToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(348, 24)
        Me.MenuStrip1.TabIndex = 87
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MnuCopyElectronicsPicsToolStripMenuItem
        '
        Me.MnuCopyElectronicsPicsToolStripMenuItem.ForeColor = System.Drawing.Color.Blue
        Me.MnuCopyElectronicsPicsToolStripMenuItem.Name = "MnuCopyElectronicsPicsToolStripMenuItem"
        Me.MnuCopyElectronicsPicsToolStripMenuItem.Size = New System.Drawing.Size(340, 20)
        Me.MnuCopyElectronicsPicsToolStripMenuItem.Text = "Копирай асоциирани снимки на електронни компоненти!"
        '
        'Electronics
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightBlue
        Me.ClientSize = New System.Drawing.Size(909, 641)
        Me.Controls.Add(Me.lblNoImg)
        Me.Controls.Add(Me.lblNoFile)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.btnShowAll)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.BrowseCover)
        Me.Controls.Add(Me.RemoveCover)
        Me.Controls.Add(Me.txtPicCover)
        Me.Controls.Add(Me.criterion3)
        Me.Controls.Add(Me.btnEdit)
        Me.Controls.Add(Me.ListName)
        Me.Controls.Add(Me.ListFind)
        Me.Controls.Add(Me.ListFiles)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.txtOpenFiles)
        Me.Controls.Add(Me.txtCategory3)
        Me.Controls.Add(Me.txtCategory2)
        Me.Controls.Add(Me.txtCategory1)
        Me.Controls.Add(Me.ListCategory3)
        Me.Controls.Add(Me.ListCategory2)
        Me.Controls.Add(Me.ListCategory1)
        Me.Controls.Add(Me.btnNew)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lblCategory)
        Me.Controls.Add(Me.ListOpenCat3)
        Me.Controls.Add(Me.ListOpenCat2)
        Me.Controls.Add(Me.ListOpenCat1)
        Me.Controls.Add(Me.btnSearch)
        Me.Controls.Add(Me.txtSearchElectronic)
        Me.Controls.Add(Me.DataGridView1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Electronics"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Добавяне / Редактиране на Електронни Компоненти"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents txtSearchElectronic As System.Windows.Forms.TextBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents ListOpenCat1 As System.Windows.Forms.ComboBox
    Friend WithEvents ListOpenCat2 As System.Windows.Forms.ComboBox
    Friend WithEvents ListOpenCat3 As System.Windows.Forms.ComboBox
    Friend WithEvents lblCategory As System.Windows.Forms.Label
    Friend WithEvents lbl01 As System.Windows.Forms.Label
    Friend WithEvents lbl02 As System.Windows.Forms.Label
    Friend WithEvents lbl03 As System.Windows.Forms.Label
    Friend WithEvents lbl04 As System.Windows.Forms.Label
    Friend WithEvents lbl05 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txt01 As System.Windows.Forms.TextBox
    Friend WithEvents txt04 As System.Windows.Forms.TextBox
    Friend WithEvents txt03 As System.Windows.Forms.TextBox
    Friend WithEvents txt02 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents lblDataSheetLink As System.Windows.Forms.Label
    Friend WithEvents RemovePDF As System.Windows.Forms.Button
    Friend WithEvents txtDataSheet As System.Windows.Forms.TextBox
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnNew As System.Windows.Forms.Button
    Friend WithEvents BrowsePDF As System.Windows.Forms.Button
    Friend WithEvents ListCategory1 As System.Windows.Forms.ListBox
    Friend WithEvents ListCategory2 As System.Windows.Forms.ListBox
    Friend WithEvents ListCategory3 As System.Windows.Forms.ListBox
    Friend WithEvents txtCategory1 As System.Windows.Forms.TextBox
    Friend WithEvents txtCategory2 As System.Windows.Forms.TextBox
    Friend WithEvents txtCategory3 As System.Windows.Forms.TextBox
    Friend WithEvents txtOpenFiles As System.Windows.Forms.TextBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents ListName As System.Windows.Forms.ListBox
    Friend WithEvents ListFind As System.Windows.Forms.ListBox
    Friend WithEvents ListFiles As System.Windows.Forms.ListBox
    Friend WithEvents btnSaveElectronic As System.Windows.Forms.Button
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents criterion3 As System.Windows.Forms.ComboBox
    Friend WithEvents txtPicCover As System.Windows.Forms.TextBox
    Friend WithEvents txt10 As System.Windows.Forms.TextBox
    Friend WithEvents txt09 As System.Windows.Forms.TextBox
    Friend WithEvents txt08 As System.Windows.Forms.TextBox
    Friend WithEvents txt07 As System.Windows.Forms.TextBox
    Friend WithEvents txt06 As System.Windows.Forms.TextBox
    Friend WithEvents txt05 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RemoveCover As System.Windows.Forms.Button
    Friend WithEvents BrowseCover As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents btnShowAll As System.Windows.Forms.Button
    Friend WithEvents lbl06 As System.Windows.Forms.Label
    Friend WithEvents lbl10 As System.Windows.Forms.Label
    Friend WithEvents lbl09 As System.Windows.Forms.Label
    Friend WithEvents lbl08 As System.Windows.Forms.Label
    Friend WithEvents lbl07 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog2 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblNoImg As System.Windows.Forms.Label
    Friend WithEvents lblNoFile As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents btnLoadLibrary As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents MnuCopyElectronicsPicsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
