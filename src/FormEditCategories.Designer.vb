<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormEditCategories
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormEditCategories))
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.ListBox3 = New System.Windows.Forms.ListBox()
        Me.btnAdd1 = New System.Windows.Forms.Button()
        Me.btnRemove1 = New System.Windows.Forms.Button()
        Me.btnAdd2 = New System.Windows.Forms.Button()
        Me.btnRemove2 = New System.Windows.Forms.Button()
        Me.btnAdd3 = New System.Windows.Forms.Button()
        Me.btnRemove3 = New System.Windows.Forms.Button()
        Me.btnUpp1 = New System.Windows.Forms.Button()
        Me.btnDown1 = New System.Windows.Forms.Button()
        Me.btnUpp2 = New System.Windows.Forms.Button()
        Me.btnDown2 = New System.Windows.Forms.Button()
        Me.btnUpp3 = New System.Windows.Forms.Button()
        Me.btnDown3 = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.ListCatCode1 = New System.Windows.Forms.ListBox()
        Me.ListCatCode2 = New System.Windows.Forms.ListBox()
        Me.ListCatCode3 = New System.Windows.Forms.ListBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtCatItems1 = New System.Windows.Forms.TextBox()
        Me.txtCatItems2 = New System.Windows.Forms.TextBox()
        Me.txtCatItems3 = New System.Windows.Forms.TextBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnSave2 = New System.Windows.Forms.Button()
        Me.btnSave3 = New System.Windows.Forms.Button()
        Me.ListBox4 = New System.Windows.Forms.ListBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.txtCatItems4 = New System.Windows.Forms.TextBox()
        Me.ListCatCode4 = New System.Windows.Forms.ListBox()
        Me.btnUpp4 = New System.Windows.Forms.Button()
        Me.btnDown4 = New System.Windows.Forms.Button()
        Me.btnAdd4 = New System.Windows.Forms.Button()
        Me.btnRemove4 = New System.Windows.Forms.Button()
        Me.btnSave4 = New System.Windows.Forms.Button()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.RenameCat1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.RenameCat2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip3 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.RenameCat3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip4 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.RenameCat4ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.ContextMenuStrip3.SuspendLayout()
        Me.ContextMenuStrip4.SuspendLayout()
        Me.SuspendLayout()
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(12, 72)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(160, 173)
        Me.ListBox1.TabIndex = 0
        '
        'ListBox2
        '
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.Location = New System.Drawing.Point(178, 72)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(160, 173)
        Me.ListBox2.TabIndex = 7
        '
        'ListBox3
        '
        Me.ListBox3.FormattingEnabled = True
        Me.ListBox3.Location = New System.Drawing.Point(344, 72)
        Me.ListBox3.Name = "ListBox3"
        Me.ListBox3.Size = New System.Drawing.Size(160, 173)
        Me.ListBox3.TabIndex = 14
        '
        'btnAdd1
        '
        Me.btnAdd1.BackColor = System.Drawing.Color.MediumSpringGreen
        Me.btnAdd1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAdd1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdd1.Location = New System.Drawing.Point(12, 319)
        Me.btnAdd1.Name = "btnAdd1"
        Me.btnAdd1.Size = New System.Drawing.Size(75, 23)
        Me.btnAdd1.TabIndex = 4
        Me.btnAdd1.Text = "Добави"
        Me.btnAdd1.UseVisualStyleBackColor = False
        '
        'btnRemove1
        '
        Me.btnRemove1.BackColor = System.Drawing.Color.LightSalmon
        Me.btnRemove1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRemove1.Location = New System.Drawing.Point(97, 319)
        Me.btnRemove1.Name = "btnRemove1"
        Me.btnRemove1.Size = New System.Drawing.Size(75, 23)
        Me.btnRemove1.TabIndex = 5
        Me.btnRemove1.Text = "Изтрий"
        Me.btnRemove1.UseVisualStyleBackColor = False
        '
        'btnAdd2
        '
        Me.btnAdd2.BackColor = System.Drawing.Color.MediumSpringGreen
        Me.btnAdd2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAdd2.Location = New System.Drawing.Point(178, 319)
        Me.btnAdd2.Name = "btnAdd2"
        Me.btnAdd2.Size = New System.Drawing.Size(75, 23)
        Me.btnAdd2.TabIndex = 11
        Me.btnAdd2.Text = "Добави"
        Me.btnAdd2.UseVisualStyleBackColor = False
        '
        'btnRemove2
        '
        Me.btnRemove2.BackColor = System.Drawing.Color.LightSalmon
        Me.btnRemove2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRemove2.Location = New System.Drawing.Point(264, 319)
        Me.btnRemove2.Name = "btnRemove2"
        Me.btnRemove2.Size = New System.Drawing.Size(74, 23)
        Me.btnRemove2.TabIndex = 12
        Me.btnRemove2.Text = "Изтрий"
        Me.btnRemove2.UseVisualStyleBackColor = False
        '
        'btnAdd3
        '
        Me.btnAdd3.BackColor = System.Drawing.Color.MediumSpringGreen
        Me.btnAdd3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAdd3.Location = New System.Drawing.Point(344, 319)
        Me.btnAdd3.Name = "btnAdd3"
        Me.btnAdd3.Size = New System.Drawing.Size(75, 23)
        Me.btnAdd3.TabIndex = 18
        Me.btnAdd3.Text = "Добави"
        Me.btnAdd3.UseVisualStyleBackColor = False
        '
        'btnRemove3
        '
        Me.btnRemove3.BackColor = System.Drawing.Color.LightSalmon
        Me.btnRemove3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRemove3.Location = New System.Drawing.Point(431, 319)
        Me.btnRemove3.Name = "btnRemove3"
        Me.btnRemove3.Size = New System.Drawing.Size(73, 23)
        Me.btnRemove3.TabIndex = 19
        Me.btnRemove3.Text = "Изтрий"
        Me.btnRemove3.UseVisualStyleBackColor = False
        '
        'btnUpp1
        '
        Me.btnUpp1.BackColor = System.Drawing.Color.LightSalmon
        Me.btnUpp1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUpp1.Image = CType(resources.GetObject("btnUpp1.Image"), System.Drawing.Image)
        Me.btnUpp1.Location = New System.Drawing.Point(12, 277)
        Me.btnUpp1.Name = "btnUpp1"
        Me.btnUpp1.Size = New System.Drawing.Size(75, 36)
        Me.btnUpp1.TabIndex = 2
        Me.btnUpp1.UseVisualStyleBackColor = False
        '
        'btnDown1
        '
        Me.btnDown1.BackColor = System.Drawing.Color.LightSalmon
        Me.btnDown1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDown1.Image = CType(resources.GetObject("btnDown1.Image"), System.Drawing.Image)
        Me.btnDown1.Location = New System.Drawing.Point(97, 277)
        Me.btnDown1.Name = "btnDown1"
        Me.btnDown1.Size = New System.Drawing.Size(75, 36)
        Me.btnDown1.TabIndex = 3
        Me.btnDown1.UseVisualStyleBackColor = False
        '
        'btnUpp2
        '
        Me.btnUpp2.BackColor = System.Drawing.Color.LightSalmon
        Me.btnUpp2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUpp2.Image = CType(resources.GetObject("btnUpp2.Image"), System.Drawing.Image)
        Me.btnUpp2.Location = New System.Drawing.Point(178, 277)
        Me.btnUpp2.Name = "btnUpp2"
        Me.btnUpp2.Size = New System.Drawing.Size(75, 36)
        Me.btnUpp2.TabIndex = 9
        Me.btnUpp2.UseVisualStyleBackColor = False
        '
        'btnDown2
        '
        Me.btnDown2.BackColor = System.Drawing.Color.LightSalmon
        Me.btnDown2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDown2.Image = CType(resources.GetObject("btnDown2.Image"), System.Drawing.Image)
        Me.btnDown2.Location = New System.Drawing.Point(263, 277)
        Me.btnDown2.Name = "btnDown2"
        Me.btnDown2.Size = New System.Drawing.Size(75, 36)
        Me.btnDown2.TabIndex = 10
        Me.btnDown2.UseVisualStyleBackColor = False
        '
        'btnUpp3
        '
        Me.btnUpp3.BackColor = System.Drawing.Color.LightSalmon
        Me.btnUpp3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUpp3.Image = CType(resources.GetObject("btnUpp3.Image"), System.Drawing.Image)
        Me.btnUpp3.Location = New System.Drawing.Point(344, 277)
        Me.btnUpp3.Name = "btnUpp3"
        Me.btnUpp3.Size = New System.Drawing.Size(75, 36)
        Me.btnUpp3.TabIndex = 16
        Me.btnUpp3.UseVisualStyleBackColor = False
        '
        'btnDown3
        '
        Me.btnDown3.BackColor = System.Drawing.Color.LightSalmon
        Me.btnDown3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDown3.Image = CType(resources.GetObject("btnDown3.Image"), System.Drawing.Image)
        Me.btnDown3.Location = New System.Drawing.Point(429, 277)
        Me.btnDown3.Name = "btnDown3"
        Me.btnDown3.Size = New System.Drawing.Size(75, 36)
        Me.btnDown3.TabIndex = 17
        Me.btnDown3.UseVisualStyleBackColor = False
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(12, 251)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(160, 20)
        Me.TextBox1.TabIndex = 1
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(178, 251)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(160, 20)
        Me.TextBox2.TabIndex = 8
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(344, 251)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(160, 20)
        Me.TextBox3.TabIndex = 15
        '
        'ListCatCode1
        '
        Me.ListCatCode1.FormattingEnabled = True
        Me.ListCatCode1.Location = New System.Drawing.Point(87, 377)
        Me.ListCatCode1.Name = "ListCatCode1"
        Me.ListCatCode1.Size = New System.Drawing.Size(68, 17)
        Me.ListCatCode1.TabIndex = 19
        Me.ListCatCode1.Visible = False
        '
        'ListCatCode2
        '
        Me.ListCatCode2.FormattingEnabled = True
        Me.ListCatCode2.Location = New System.Drawing.Point(248, 377)
        Me.ListCatCode2.Name = "ListCatCode2"
        Me.ListCatCode2.Size = New System.Drawing.Size(70, 17)
        Me.ListCatCode2.TabIndex = 21
        Me.ListCatCode2.Visible = False
        '
        'ListCatCode3
        '
        Me.ListCatCode3.FormattingEnabled = True
        Me.ListCatCode3.Location = New System.Drawing.Point(415, 377)
        Me.ListCatCode3.Name = "ListCatCode3"
        Me.ListCatCode3.Size = New System.Drawing.Size(69, 17)
        Me.ListCatCode3.TabIndex = 23
        Me.ListCatCode3.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(630, 16)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "За създаване на подкатегория - кликнете двойно на елемент от предходен списък"
        '
        'txtCatItems1
        '
        Me.txtCatItems1.Location = New System.Drawing.Point(12, 377)
        Me.txtCatItems1.Multiline = True
        Me.txtCatItems1.Name = "txtCatItems1"
        Me.txtCatItems1.Size = New System.Drawing.Size(69, 17)
        Me.txtCatItems1.TabIndex = 25
        Me.txtCatItems1.Visible = False
        '
        'txtCatItems2
        '
        Me.txtCatItems2.Location = New System.Drawing.Point(178, 377)
        Me.txtCatItems2.Multiline = True
        Me.txtCatItems2.Name = "txtCatItems2"
        Me.txtCatItems2.Size = New System.Drawing.Size(68, 17)
        Me.txtCatItems2.TabIndex = 26
        Me.txtCatItems2.Visible = False
        '
        'txtCatItems3
        '
        Me.txtCatItems3.Location = New System.Drawing.Point(344, 377)
        Me.txtCatItems3.Multiline = True
        Me.txtCatItems3.Name = "txtCatItems3"
        Me.txtCatItems3.Size = New System.Drawing.Size(64, 17)
        Me.txtCatItems3.TabIndex = 27
        Me.txtCatItems3.Visible = False
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.LightSalmon
        Me.btnSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Location = New System.Drawing.Point(12, 348)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(160, 23)
        Me.btnSave.TabIndex = 6
        Me.btnSave.Text = "Save !"
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'btnSave2
        '
        Me.btnSave2.BackColor = System.Drawing.Color.LightSalmon
        Me.btnSave2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSave2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave2.Location = New System.Drawing.Point(178, 348)
        Me.btnSave2.Name = "btnSave2"
        Me.btnSave2.Size = New System.Drawing.Size(160, 23)
        Me.btnSave2.TabIndex = 13
        Me.btnSave2.Text = "Save !"
        Me.btnSave2.UseVisualStyleBackColor = False
        '
        'btnSave3
        '
        Me.btnSave3.BackColor = System.Drawing.Color.LightSalmon
        Me.btnSave3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSave3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave3.Location = New System.Drawing.Point(344, 348)
        Me.btnSave3.Name = "btnSave3"
        Me.btnSave3.Size = New System.Drawing.Size(160, 23)
        Me.btnSave3.TabIndex = 20
        Me.btnSave3.Text = "Save !"
        Me.btnSave3.UseVisualStyleBackColor = False
        '
        'ListBox4
        '
        Me.ListBox4.FormattingEnabled = True
        Me.ListBox4.Location = New System.Drawing.Point(510, 72)
        Me.ListBox4.Name = "ListBox4"
        Me.ListBox4.Size = New System.Drawing.Size(160, 173)
        Me.ListBox4.TabIndex = 21
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(510, 251)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(160, 20)
        Me.TextBox4.TabIndex = 22
        '
        'txtCatItems4
        '
        Me.txtCatItems4.Location = New System.Drawing.Point(510, 377)
        Me.txtCatItems4.Multiline = True
        Me.txtCatItems4.Name = "txtCatItems4"
        Me.txtCatItems4.Size = New System.Drawing.Size(68, 17)
        Me.txtCatItems4.TabIndex = 33
        Me.txtCatItems4.Visible = False
        '
        'ListCatCode4
        '
        Me.ListCatCode4.FormattingEnabled = True
        Me.ListCatCode4.Location = New System.Drawing.Point(584, 377)
        Me.ListCatCode4.Name = "ListCatCode4"
        Me.ListCatCode4.Size = New System.Drawing.Size(69, 17)
        Me.ListCatCode4.TabIndex = 34
        Me.ListCatCode4.Visible = False
        '
        'btnUpp4
        '
        Me.btnUpp4.BackColor = System.Drawing.Color.LightSalmon
        Me.btnUpp4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUpp4.Image = CType(resources.GetObject("btnUpp4.Image"), System.Drawing.Image)
        Me.btnUpp4.Location = New System.Drawing.Point(510, 277)
        Me.btnUpp4.Name = "btnUpp4"
        Me.btnUpp4.Size = New System.Drawing.Size(75, 36)
        Me.btnUpp4.TabIndex = 23
        Me.btnUpp4.UseVisualStyleBackColor = False
        '
        'btnDown4
        '
        Me.btnDown4.BackColor = System.Drawing.Color.LightSalmon
        Me.btnDown4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDown4.Image = CType(resources.GetObject("btnDown4.Image"), System.Drawing.Image)
        Me.btnDown4.Location = New System.Drawing.Point(595, 277)
        Me.btnDown4.Name = "btnDown4"
        Me.btnDown4.Size = New System.Drawing.Size(75, 36)
        Me.btnDown4.TabIndex = 24
        Me.btnDown4.UseVisualStyleBackColor = False
        '
        'btnAdd4
        '
        Me.btnAdd4.BackColor = System.Drawing.Color.MediumSpringGreen
        Me.btnAdd4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAdd4.Location = New System.Drawing.Point(510, 319)
        Me.btnAdd4.Name = "btnAdd4"
        Me.btnAdd4.Size = New System.Drawing.Size(75, 23)
        Me.btnAdd4.TabIndex = 25
        Me.btnAdd4.Text = "Добави"
        Me.btnAdd4.UseVisualStyleBackColor = False
        '
        'btnRemove4
        '
        Me.btnRemove4.BackColor = System.Drawing.Color.LightSalmon
        Me.btnRemove4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRemove4.Location = New System.Drawing.Point(595, 319)
        Me.btnRemove4.Name = "btnRemove4"
        Me.btnRemove4.Size = New System.Drawing.Size(75, 23)
        Me.btnRemove4.TabIndex = 26
        Me.btnRemove4.Text = "Изтрий"
        Me.btnRemove4.UseVisualStyleBackColor = False
        '
        'btnSave4
        '
        Me.btnSave4.BackColor = System.Drawing.Color.LightSalmon
        Me.btnSave4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSave4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave4.Location = New System.Drawing.Point(510, 348)
        Me.btnSave4.Name = "btnSave4"
        Me.btnSave4.Size = New System.Drawing.Size(160, 23)
        Me.btnSave4.TabIndex = 27
        Me.btnSave4.Text = "Save !"
        Me.btnSave4.UseVisualStyleBackColor = False
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RenameCat1ToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(151, 26)
        '
        'RenameCat1ToolStripMenuItem
        '
        Me.RenameCat1ToolStripMenuItem.Name = "RenameCat1ToolStripMenuItem"
        Me.RenameCat1ToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.RenameCat1ToolStripMenuItem.Text = "Преименувай"
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RenameCat2ToolStripMenuItem})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(151, 26)
        '
        'RenameCat2ToolStripMenuItem
        '
        Me.RenameCat2ToolStripMenuItem.Name = "RenameCat2ToolStripMenuItem"
        Me.RenameCat2ToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.RenameCat2ToolStripMenuItem.Text = "Преименувай"
        '
        'ContextMenuStrip3
        '
        Me.ContextMenuStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RenameCat3ToolStripMenuItem})
        Me.ContextMenuStrip3.Name = "ContextMenuStrip3"
        Me.ContextMenuStrip3.Size = New System.Drawing.Size(151, 26)
        '
        'RenameCat3ToolStripMenuItem
        '
        Me.RenameCat3ToolStripMenuItem.Name = "RenameCat3ToolStripMenuItem"
        Me.RenameCat3ToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.RenameCat3ToolStripMenuItem.Text = "Преименувай"
        '
        'ContextMenuStrip4
        '
        Me.ContextMenuStrip4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RenameCat4ToolStripMenuItem})
        Me.ContextMenuStrip4.Name = "ContextMenuStrip4"
        Me.ContextMenuStrip4.Size = New System.Drawing.Size(151, 26)
        '
        'RenameCat4ToolStripMenuItem
        '
        Me.RenameCat4ToolStripMenuItem.Name = "RenameCat4ToolStripMenuItem"
        Me.RenameCat4ToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.RenameCat4ToolStripMenuItem.Text = "Преименувай"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(681, 15)
        Me.Label2.TabIndex = 35
        Me.Label2.Text = "За преименуване на елемент от списък - десен бутон върху селектирания елемент -> " & _
            "Преименувай"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 53)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(85, 13)
        Me.Label3.TabIndex = 36
        Me.Label3.Text = "Тип Категории:"
        Me.Label3.Visible = False
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(106, 51)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(99, 17)
        Me.RadioButton1.TabIndex = 37
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Всички (Общи)"
        Me.RadioButton1.UseVisualStyleBackColor = True
        Me.RadioButton1.Visible = False
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(211, 51)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(91, 17)
        Me.RadioButton2.TabIndex = 38
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "Електроника"
        Me.RadioButton2.UseVisualStyleBackColor = True
        Me.RadioButton2.Visible = False
        '
        'FormEditCategories
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(696, 377)
        Me.Controls.Add(Me.RadioButton2)
        Me.Controls.Add(Me.RadioButton1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ListBox4)
        Me.Controls.Add(Me.txtCatItems1)
        Me.Controls.Add(Me.ListCatCode4)
        Me.Controls.Add(Me.txtCatItems4)
        Me.Controls.Add(Me.txtCatItems2)
        Me.Controls.Add(Me.txtCatItems3)
        Me.Controls.Add(Me.btnSave4)
        Me.Controls.Add(Me.btnRemove4)
        Me.Controls.Add(Me.ListCatCode3)
        Me.Controls.Add(Me.btnAdd4)
        Me.Controls.Add(Me.btnDown4)
        Me.Controls.Add(Me.btnUpp4)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.btnSave3)
        Me.Controls.Add(Me.btnSave2)
        Me.Controls.Add(Me.btnRemove1)
        Me.Controls.Add(Me.btnAdd2)
        Me.Controls.Add(Me.ListCatCode2)
        Me.Controls.Add(Me.btnRemove2)
        Me.Controls.Add(Me.btnAdd3)
        Me.Controls.Add(Me.ListCatCode1)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.ListBox2)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.ListBox3)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.btnAdd1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.btnDown3)
        Me.Controls.Add(Me.btnUpp3)
        Me.Controls.Add(Me.btnDown2)
        Me.Controls.Add(Me.btnUpp2)
        Me.Controls.Add(Me.btnDown1)
        Me.Controls.Add(Me.btnUpp1)
        Me.Controls.Add(Me.btnRemove3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "FormEditCategories"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Добавяне / Редактиране на Категории"
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.ContextMenuStrip3.ResumeLayout(False)
        Me.ContextMenuStrip4.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox3 As System.Windows.Forms.ListBox
    Friend WithEvents btnAdd1 As System.Windows.Forms.Button
    Friend WithEvents btnRemove1 As System.Windows.Forms.Button
    Friend WithEvents btnAdd2 As System.Windows.Forms.Button
    Friend WithEvents btnRemove2 As System.Windows.Forms.Button
    Friend WithEvents btnAdd3 As System.Windows.Forms.Button
    Friend WithEvents btnRemove3 As System.Windows.Forms.Button
    Friend WithEvents btnUpp1 As System.Windows.Forms.Button
    Friend WithEvents btnDown1 As System.Windows.Forms.Button
    Friend WithEvents btnUpp2 As System.Windows.Forms.Button
    Friend WithEvents btnDown2 As System.Windows.Forms.Button
    Friend WithEvents btnUpp3 As System.Windows.Forms.Button
    Friend WithEvents btnDown3 As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents ListCatCode1 As System.Windows.Forms.ListBox
    Friend WithEvents ListCatCode2 As System.Windows.Forms.ListBox
    Friend WithEvents ListCatCode3 As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtCatItems1 As System.Windows.Forms.TextBox
    Friend WithEvents txtCatItems2 As System.Windows.Forms.TextBox
    Friend WithEvents txtCatItems3 As System.Windows.Forms.TextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnSave2 As System.Windows.Forms.Button
    Friend WithEvents btnSave3 As System.Windows.Forms.Button
    Friend WithEvents ListBox4 As System.Windows.Forms.ListBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents txtCatItems4 As System.Windows.Forms.TextBox
    Friend WithEvents ListCatCode4 As System.Windows.Forms.ListBox
    Friend WithEvents btnUpp4 As System.Windows.Forms.Button
    Friend WithEvents btnDown4 As System.Windows.Forms.Button
    Friend WithEvents btnAdd4 As System.Windows.Forms.Button
    Friend WithEvents btnRemove4 As System.Windows.Forms.Button
    Friend WithEvents btnSave4 As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ContextMenuStrip3 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ContextMenuStrip4 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents RenameCat1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RenameCat2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RenameCat3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RenameCat4ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
End Class
