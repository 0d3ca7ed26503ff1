<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormBooks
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormBooks))
        Me.txtSearchBook = New System.Windows.Forms.TextBox()
        Me.btnSearchBook = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BooksList = New System.Windows.Forms.ListBox()
        Me.btnRefreshBooks = New System.Windows.Forms.Button()
        Me.btnNewBook = New System.Windows.Forms.Button()
        Me.btnDeleteBook = New System.Windows.Forms.Button()
        Me.txtBook = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtAnotation = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ListOpenCat1 = New System.Windows.Forms.ListBox()
        Me.ListOpenCat2 = New System.Windows.Forms.ListBox()
        Me.ListOpenCat3 = New System.Windows.Forms.ListBox()
        Me.ListOpenCat4 = New System.Windows.Forms.ListBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtPicCover = New System.Windows.Forms.TextBox()
        Me.BrowseCover = New System.Windows.Forms.Button()
        Me.RemoveCover = New System.Windows.Forms.Button()
        Me.txtAuthor = New System.Windows.Forms.TextBox()
        Me.txtPublisher = New System.Windows.Forms.TextBox()
        Me.txtYear = New System.Windows.Forms.TextBox()
        Me.txtISBN = New System.Windows.Forms.TextBox()
        Me.txtCatalojen = New System.Windows.Forms.TextBox()
        Me.txtPages = New System.Windows.Forms.TextBox()
        Me.txtWeight = New System.Windows.Forms.TextBox()
        Me.txtSize = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.AviableYes = New System.Windows.Forms.RadioButton()
        Me.AviableNo = New System.Windows.Forms.RadioButton()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtPrice = New System.Windows.Forms.TextBox()
        Me.txtAviable = New System.Windows.Forms.NumericUpDown()
        Me.txtCover = New System.Windows.Forms.ComboBox()
        Me.txtLanguage = New System.Windows.Forms.ComboBox()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.ListCategory1 = New System.Windows.Forms.ListBox()
        Me.ListCategory2 = New System.Windows.Forms.ListBox()
        Me.ListCategory3 = New System.Windows.Forms.ListBox()
        Me.ListCategory4 = New System.Windows.Forms.ListBox()
        Me.txtCategory1 = New System.Windows.Forms.TextBox()
        Me.txtCategory2 = New System.Windows.Forms.TextBox()
        Me.txtCategory3 = New System.Windows.Forms.TextBox()
        Me.txtCategory4 = New System.Windows.Forms.TextBox()
        Me.txtOpenFiles = New System.Windows.Forms.TextBox()
        Me.btnSaveBook = New System.Windows.Forms.Button()
        Me.ListFiles = New System.Windows.Forms.ListBox()
        Me.ListFind = New System.Windows.Forms.ListBox()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblNoImg = New System.Windows.Forms.Label()
        Me.lblNoFile = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.criterion2 = New System.Windows.Forms.ComboBox()
        Me.ListName = New System.Windows.Forms.ListBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MnuMovePics2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAviable, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtSearchBook
        '
        Me.txtSearchBook.Location = New System.Drawing.Point(12, 29)
        Me.txtSearchBook.MaxLength = 1000
        Me.txtSearchBook.Name = "txtSearchBook"
        Me.txtSearchBook.Size = New System.Drawing.Size(201, 20)
        Me.txtSearchBook.TabIndex = 0
        '
        'btnSearchBook
        '
        Me.btnSearchBook.BackColor = System.Drawing.Color.SkyBlue
        Me.btnSearchBook.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearchBook.Image = CType(resources.GetObject("btnSearchBook.Image"), System.Drawing.Image)
        Me.btnSearchBook.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearchBook.Location = New System.Drawing.Point(355, 27)
        Me.btnSearchBook.Name = "btnSearchBook"
        Me.btnSearchBook.Size = New System.Drawing.Size(75, 23)
        Me.btnSearchBook.TabIndex = 1
        Me.btnSearchBook.Text = "Търси"
        Me.btnSearchBook.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 52)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(198, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Отваряне на артикул  (с двоен клик) :"
        '
        'BooksList
        '
        Me.BooksList.FormattingEnabled = True
        Me.BooksList.Location = New System.Drawing.Point(12, 68)
        Me.BooksList.Name = "BooksList"
        Me.BooksList.Size = New System.Drawing.Size(418, 121)
        Me.BooksList.TabIndex = 2
        '
        'btnRefreshBooks
        '
        Me.btnRefreshBooks.BackColor = System.Drawing.Color.SkyBlue
        Me.btnRefreshBooks.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRefreshBooks.Location = New System.Drawing.Point(118, 195)
        Me.btnRefreshBooks.Name = "btnRefreshBooks"
        Me.btnRefreshBooks.Size = New System.Drawing.Size(150, 23)
        Me.btnRefreshBooks.TabIndex = 3
        Me.btnRefreshBooks.Text = "Покажи всички"
        Me.btnRefreshBooks.UseVisualStyleBackColor = False
        '
        'btnNewBook
        '
        Me.btnNewBook.BackColor = System.Drawing.Color.SkyBlue
        Me.btnNewBook.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNewBook.Location = New System.Drawing.Point(274, 195)
        Me.btnNewBook.Name = "btnNewBook"
        Me.btnNewBook.Size = New System.Drawing.Size(75, 23)
        Me.btnNewBook.TabIndex = 4
        Me.btnNewBook.Text = "Нов"
        Me.btnNewBook.UseVisualStyleBackColor = False
        '
        'btnDeleteBook
        '
        Me.btnDeleteBook.BackColor = System.Drawing.Color.SkyBlue
        Me.btnDeleteBook.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDeleteBook.Location = New System.Drawing.Point(355, 195)
        Me.btnDeleteBook.Name = "btnDeleteBook"
        Me.btnDeleteBook.Size = New System.Drawing.Size(75, 23)
        Me.btnDeleteBook.TabIndex = 5
        Me.btnDeleteBook.Text = "Изтрий"
        Me.btnDeleteBook.UseVisualStyleBackColor = False
        '
        'txtBook
        '
        Me.txtBook.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtBook.Location = New System.Drawing.Point(12, 238)
        Me.txtBook.MaxLength = 1000
        Me.txtBook.Name = "txtBook"
        Me.txtBook.Size = New System.Drawing.Size(418, 20)
        Me.txtBook.TabIndex = 6
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(9, 222)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(109, 13)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Книга / заглавие / :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(9, 261)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 13)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Анотация :"
        '
        'txtAnotation
        '
        Me.txtAnotation.Location = New System.Drawing.Point(12, 277)
        Me.txtAnotation.MaxLength = 20000
        Me.txtAnotation.Multiline = True
        Me.txtAnotation.Name = "txtAnotation"
        Me.txtAnotation.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAnotation.Size = New System.Drawing.Size(418, 140)
        Me.txtAnotation.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 420)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(319, 13)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "Избери категория (отваряне на подкатегория с двоен клик) :"
        '
        'ListOpenCat1
        '
        Me.ListOpenCat1.FormattingEnabled = True
        Me.ListOpenCat1.Location = New System.Drawing.Point(12, 436)
        Me.ListOpenCat1.Name = "ListOpenCat1"
        Me.ListOpenCat1.Size = New System.Drawing.Size(100, 147)
        Me.ListOpenCat1.TabIndex = 8
        '
        'ListOpenCat2
        '
        Me.ListOpenCat2.FormattingEnabled = True
        Me.ListOpenCat2.Location = New System.Drawing.Point(118, 436)
        Me.ListOpenCat2.Name = "ListOpenCat2"
        Me.ListOpenCat2.Size = New System.Drawing.Size(100, 147)
        Me.ListOpenCat2.TabIndex = 9
        '
        'ListOpenCat3
        '
        Me.ListOpenCat3.FormattingEnabled = True
        Me.ListOpenCat3.Location = New System.Drawing.Point(224, 436)
        Me.ListOpenCat3.Name = "ListOpenCat3"
        Me.ListOpenCat3.Size = New System.Drawing.Size(100, 147)
        Me.ListOpenCat3.TabIndex = 10
        '
        'ListOpenCat4
        '
        Me.ListOpenCat4.FormattingEnabled = True
        Me.ListOpenCat4.Location = New System.Drawing.Point(330, 436)
        Me.ListOpenCat4.Name = "ListOpenCat4"
        Me.ListOpenCat4.Size = New System.Drawing.Size(100, 147)
        Me.ListOpenCat4.TabIndex = 11
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(447, 40)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(185, 215)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 16
        Me.PictureBox1.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(447, 21)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(275, 13)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "Изображение (отваряне на съд. папка с двоен клик)"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(444, 264)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(96, 13)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "Файл за корица :"
        '
        'txtPicCover
        '
        Me.txtPicCover.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPicCover.Location = New System.Drawing.Point(557, 261)
        Me.txtPicCover.MaxLength = 2000
        Me.txtPicCover.Name = "txtPicCover"
        Me.txtPicCover.ReadOnly = True
        Me.txtPicCover.Size = New System.Drawing.Size(200, 20)
        Me.txtPicCover.TabIndex = 14
        '
        'BrowseCover
        '
        Me.BrowseCover.BackColor = System.Drawing.Color.SkyBlue
        Me.BrowseCover.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BrowseCover.Image = CType(resources.GetObject("BrowseCover.Image"), System.Drawing.Image)
        Me.BrowseCover.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BrowseCover.Location = New System.Drawing.Point(638, 203)
        Me.BrowseCover.Name = "BrowseCover"
        Me.BrowseCover.Size = New System.Drawing.Size(119, 23)
        Me.BrowseCover.TabIndex = 12
        Me.BrowseCover.Text = "Избери корица ..."
        Me.BrowseCover.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BrowseCover.UseVisualStyleBackColor = False
        '
        'RemoveCover
        '
        Me.RemoveCover.BackColor = System.Drawing.Color.SkyBlue
        Me.RemoveCover.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RemoveCover.Location = New System.Drawing.Point(638, 232)
        Me.RemoveCover.Name = "RemoveCover"
        Me.RemoveCover.Size = New System.Drawing.Size(119, 23)
        Me.RemoveCover.TabIndex = 13
        Me.RemoveCover.Text = "Премахни"
        Me.RemoveCover.UseVisualStyleBackColor = False
        '
        'txtAuthor
        '
        Me.txtAuthor.Location = New System.Drawing.Point(557, 303)
        Me.txtAuthor.MaxLength = 1000
        Me.txtAuthor.Name = "txtAuthor"
        Me.txtAuthor.Size = New System.Drawing.Size(200, 20)
        Me.txtAuthor.TabIndex = 15
        '
        'txtPublisher
        '
        Me.txtPublisher.Location = New System.Drawing.Point(557, 329)
        Me.txtPublisher.MaxLength = 1000
        Me.txtPublisher.Name = "txtPublisher"
        Me.txtPublisher.Size = New System.Drawing.Size(200, 20)
        Me.txtPublisher.TabIndex = 16
        '
        'txtYear
        '
        Me.txtYear.Location = New System.Drawing.Point(557, 381)
        Me.txtYear.MaxLength = 10
        Me.txtYear.Name = "txtYear"
        Me.txtYear.Size = New System.Drawing.Size(200, 20)
        Me.txtYear.TabIndex = 18
        '
        'txtISBN
        '
        Me.txtISBN.Location = New System.Drawing.Point(557, 407)
        Me.txtISBN.MaxLength = 1000
        Me.txtISBN.Name = "txtISBN"
        Me.txtISBN.Size = New System.Drawing.Size(200, 20)
        Me.txtISBN.TabIndex = 19
        '
        'txtCatalojen
        '
        Me.txtCatalojen.Location = New System.Drawing.Point(557, 433)
        Me.txtCatalojen.MaxLength = 1000
        Me.txtCatalojen.Name = "txtCatalojen"
        Me.txtCatalojen.Size = New System.Drawing.Size(200, 20)
        Me.txtCatalojen.TabIndex = 20
        '
        'txtPages
        '
        Me.txtPages.Location = New System.Drawing.Point(557, 459)
        Me.txtPages.MaxLength = 1000
        Me.txtPages.Name = "txtPages"
        Me.txtPages.Size = New System.Drawing.Size(200, 20)
        Me.txtPages.TabIndex = 21
        '
        'txtWeight
        '
        Me.txtWeight.Location = New System.Drawing.Point(557, 511)
        Me.txtWeight.MaxLength = 10
        Me.txtWeight.Name = "txtWeight"
        Me.txtWeight.Size = New System.Drawing.Size(200, 20)
        Me.txtWeight.TabIndex = 23
        '
        'txtSize
        '
        Me.txtSize.Location = New System.Drawing.Point(557, 537)
        Me.txtSize.MaxLength = 20
        Me.txtSize.Name = "txtSize"
        Me.txtSize.Size = New System.Drawing.Size(200, 20)
        Me.txtSize.TabIndex = 24
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(444, 306)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(43, 13)
        Me.Label7.TabIndex = 33
        Me.Label7.Text = "Автор :"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(444, 332)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 13)
        Me.Label8.TabIndex = 34
        Me.Label8.Text = "Издател (ИК) :"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(444, 358)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(38, 13)
        Me.Label9.TabIndex = 35
        Me.Label9.Text = "Език :"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(444, 384)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(49, 13)
        Me.Label10.TabIndex = 36
        Me.Label10.Text = "Година :"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(444, 410)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(38, 13)
        Me.Label11.TabIndex = 37
        Me.Label11.Text = "ISBN :"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(444, 436)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(104, 13)
        Me.Label12.TabIndex = 38
        Me.Label12.Text = "Каталожен номер :"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(444, 462)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(61, 13)
        Me.Label13.TabIndex = 39
        Me.Label13.Text = "Страници :"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(444, 488)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(50, 13)
        Me.Label14.TabIndex = 40
        Me.Label14.Text = "Корици :"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(444, 514)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(43, 13)
        Me.Label15.TabIndex = 41
        Me.Label15.Text = "Тегло :"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(444, 540)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(96, 13)
        Me.Label16.TabIndex = 42
        Me.Label16.Text = "Размери (Д x Ш) :"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(444, 592)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(67, 13)
        Me.Label17.TabIndex = 43
        Me.Label17.Text = "Наличност :"
        '
        'AviableYes
        '
        Me.AviableYes.AutoSize = True
        Me.AviableYes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AviableYes.ForeColor = System.Drawing.Color.Green
        Me.AviableYes.Location = New System.Drawing.Point(557, 589)
        Me.AviableYes.Name = "AviableYes"
        Me.AviableYes.Size = New System.Drawing.Size(42, 17)
        Me.AviableYes.TabIndex = 26
        Me.AviableYes.TabStop = True
        Me.AviableYes.Text = "Да"
        Me.AviableYes.UseVisualStyleBackColor = True
        '
        'AviableNo
        '
        Me.AviableNo.AutoSize = True
        Me.AviableNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AviableNo.ForeColor = System.Drawing.Color.Red
        Me.AviableNo.Location = New System.Drawing.Point(608, 589)
        Me.AviableNo.Name = "AviableNo"
        Me.AviableNo.Size = New System.Drawing.Size(41, 17)
        Me.AviableNo.TabIndex = 27
        Me.AviableNo.TabStop = True
        Me.AviableNo.Text = "Не"
        Me.AviableNo.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(444, 566)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(39, 13)
        Me.Label18.TabIndex = 46
        Me.Label18.Text = "Цена :"
        '
        'txtPrice
        '
        Me.txtPrice.Location = New System.Drawing.Point(557, 563)
        Me.txtPrice.MaxLength = 10
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.Size = New System.Drawing.Size(200, 20)
        Me.txtPrice.TabIndex = 25
        '
        'txtAviable
        '
        Me.txtAviable.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAviable.Location = New System.Drawing.Point(655, 588)
        Me.txtAviable.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.txtAviable.Name = "txtAviable"
        Me.txtAviable.Size = New System.Drawing.Size(103, 21)
        Me.txtAviable.TabIndex = 28
        '
        'txtCover
        '
        Me.txtCover.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.txtCover.FormattingEnabled = True
        Me.txtCover.Location = New System.Drawing.Point(557, 484)
        Me.txtCover.Name = "txtCover"
        Me.txtCover.Size = New System.Drawing.Size(200, 21)
        Me.txtCover.TabIndex = 22
        '
        'txtLanguage
        '
        Me.txtLanguage.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.txtLanguage.FormattingEnabled = True
        Me.txtLanguage.Location = New System.Drawing.Point(557, 354)
        Me.txtLanguage.Name = "txtLanguage"
        Me.txtLanguage.Size = New System.Drawing.Size(200, 21)
        Me.txtLanguage.TabIndex = 17
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(0, 589)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(61, 30)
        Me.ListBox1.TabIndex = 51
        Me.ListBox1.Visible = False
        '
        'ListCategory1
        '
        Me.ListCategory1.FormattingEnabled = True
        Me.ListCategory1.Location = New System.Drawing.Point(88, 589)
        Me.ListCategory1.Name = "ListCategory1"
        Me.ListCategory1.Size = New System.Drawing.Size(69, 30)
        Me.ListCategory1.TabIndex = 52
        Me.ListCategory1.Visible = False
        '
        'ListCategory2
        '
        Me.ListCategory2.FormattingEnabled = True
        Me.ListCategory2.Location = New System.Drawing.Point(163, 589)
        Me.ListCategory2.Name = "ListCategory2"
        Me.ListCategory2.Size = New System.Drawing.Size(73, 30)
        Me.ListCategory2.TabIndex = 53
        Me.ListCategory2.Visible = False
        '
        'ListCategory3
        '
        Me.ListCategory3.FormattingEnabled = True
        Me.ListCategory3.Location = New System.Drawing.Point(242, 589)
        Me.ListCategory3.Name = "ListCategory3"
        Me.ListCategory3.Size = New System.Drawing.Size(82, 30)
        Me.ListCategory3.TabIndex = 54
        Me.ListCategory3.Visible = False
        '
        'ListCategory4
        '
        Me.ListCategory4.FormattingEnabled = True
        Me.ListCategory4.Location = New System.Drawing.Point(330, 589)
        Me.ListCategory4.Name = "ListCategory4"
        Me.ListCategory4.Size = New System.Drawing.Size(77, 30)
        Me.ListCategory4.TabIndex = 55
        Me.ListCategory4.Visible = False
        '
        'txtCategory1
        '
        Me.txtCategory1.Location = New System.Drawing.Point(12, 628)
        Me.txtCategory1.Multiline = True
        Me.txtCategory1.Name = "txtCategory1"
        Me.txtCategory1.Size = New System.Drawing.Size(47, 25)
        Me.txtCategory1.TabIndex = 56
        Me.txtCategory1.Visible = False
        '
        'txtCategory2
        '
        Me.txtCategory2.Location = New System.Drawing.Point(65, 628)
        Me.txtCategory2.Multiline = True
        Me.txtCategory2.Name = "txtCategory2"
        Me.txtCategory2.Size = New System.Drawing.Size(43, 25)
        Me.txtCategory2.TabIndex = 57
        Me.txtCategory2.Visible = False
        '
        'txtCategory3
        '
        Me.txtCategory3.Location = New System.Drawing.Point(114, 628)
        Me.txtCategory3.Multiline = True
        Me.txtCategory3.Name = "txtCategory3"
        Me.txtCategory3.Size = New System.Drawing.Size(41, 25)
        Me.txtCategory3.TabIndex = 58
        Me.txtCategory3.Visible = False
        '
        'txtCategory4
        '
        Me.txtCategory4.Location = New System.Drawing.Point(161, 625)
        Me.txtCategory4.Multiline = True
        Me.txtCategory4.Name = "txtCategory4"
        Me.txtCategory4.Size = New System.Drawing.Size(40, 25)
        Me.txtCategory4.TabIndex = 59
        Me.txtCategory4.Visible = False
        '
        'txtOpenFiles
        '
        Me.txtOpenFiles.Location = New System.Drawing.Point(207, 628)
        Me.txtOpenFiles.Multiline = True
        Me.txtOpenFiles.Name = "txtOpenFiles"
        Me.txtOpenFiles.Size = New System.Drawing.Size(48, 20)
        Me.txtOpenFiles.TabIndex = 60
        Me.txtOpenFiles.Visible = False
        '
        'btnSaveBook
        '
        Me.btnSaveBook.BackColor = System.Drawing.Color.SkyBlue
        Me.btnSaveBook.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSaveBook.Location = New System.Drawing.Point(557, 617)
        Me.btnSaveBook.Name = "btnSaveBook"
        Me.btnSaveBook.Size = New System.Drawing.Size(201, 40)
        Me.btnSaveBook.TabIndex = 29
        Me.btnSaveBook.Text = "Запиши"
        Me.btnSaveBook.UseVisualStyleBackColor = False
        '
        'ListFiles
        '
        Me.ListFiles.FormattingEnabled = True
        Me.ListFiles.Location = New System.Drawing.Point(261, 623)
        Me.ListFiles.Name = "ListFiles"
        Me.ListFiles.Size = New System.Drawing.Size(52, 30)
        Me.ListFiles.TabIndex = 62
        Me.ListFiles.Visible = False
        '
        'ListFind
        '
        Me.ListFind.FormattingEnabled = True
        Me.ListFind.Location = New System.Drawing.Point(319, 628)
        Me.ListFind.Name = "ListFind"
        Me.ListFind.Size = New System.Drawing.Size(58, 30)
        Me.ListFind.TabIndex = 63
        Me.ListFind.Visible = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3, Me.ToolStripStatusLabel4, Me.ToolStripStatusLabel5, Me.ToolStripStatusLabel6})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 660)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(769, 22)
        Me.StatusStrip1.TabIndex = 64
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(88, 17)
        Me.ToolStripStatusLabel1.Text = "Всичко книги :"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(70, 17)
        Me.ToolStripStatusLabel2.Text = "Намерени :"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripStatusLabel3.ForeColor = System.Drawing.Color.Green
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(76, 17)
        Me.ToolStripStatusLabel3.Text = "Добавен на :"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripStatusLabel4.ForeColor = System.Drawing.Color.Green
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(12, 17)
        Me.ToolStripStatusLabel4.Text = "-"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripStatusLabel5.ForeColor = System.Drawing.Color.Blue
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(106, 17)
        Me.ToolStripStatusLabel5.Text = "Актуализиран на :"
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripStatusLabel6.ForeColor = System.Drawing.Color.Blue
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(12, 17)
        Me.ToolStripStatusLabel6.Text = "-"
        '
        'lblNoImg
        '
        Me.lblNoImg.Location = New System.Drawing.Point(457, 101)
        Me.lblNoImg.Name = "lblNoImg"
        Me.lblNoImg.Size = New System.Drawing.Size(165, 39)
        Me.lblNoImg.TabIndex = 65
        Me.lblNoImg.Text = "Няма избрана корица за визуализация"
        '
        'lblNoFile
        '
        Me.lblNoFile.ForeColor = System.Drawing.Color.Red
        Me.lblNoFile.Location = New System.Drawing.Point(457, 140)
        Me.lblNoFile.Name = "lblNoFile"
        Me.lblNoFile.Size = New System.Drawing.Size(165, 34)
        Me.lblNoFile.TabIndex = 66
        Me.lblNoFile.Text = "Посочения файл за корица не е намерен"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Location = New System.Drawing.Point(476, 617)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 40)
        Me.Button1.TabIndex = 67
        Me.Button1.Text = "Експорт в TXT"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'criterion2
        '
        Me.criterion2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.criterion2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.criterion2.FormattingEnabled = True
        Me.criterion2.Location = New System.Drawing.Point(219, 29)
        Me.criterion2.Name = "criterion2"
        Me.criterion2.Size = New System.Drawing.Size(130, 21)
        Me.criterion2.TabIndex = 68
        '
        'ListName
        '
        Me.ListName.FormattingEnabled = True
        Me.ListName.Location = New System.Drawing.Point(383, 623)
        Me.ListName.Name = "ListName"
        Me.ListName.Size = New System.Drawing.Size(62, 30)
        Me.ListName.TabIndex = 69
        Me.ListName.Visible = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuMovePics2ToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.MenuStrip1.Size = New System.Drawing.Size(357, 24)
        Me.MenuStrip1.TabIndex = 70
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MnuMovePics2ToolStripMenuItem
        '
        Me.MnuMovePics2ToolStripMenuItem.ForeColor = System.Drawing.Color.Blue
        Me.MnuMovePics2ToolStripMenuItem.Name = "MnuMovePics2ToolStripMenuItem"
        Me.MnuMovePics2ToolStripMenuItem.Size = New System.Drawing.Size(349, 20)
        Me.MnuMovePics2ToolStripMenuItem.Text = "Копирай асоциираните корици в C:\Copywriter_data\images"
        '
        'FormBooks
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Honeydew
        Me.ClientSize = New System.Drawing.Size(769, 682)
        Me.Controls.Add(Me.ListName)
        Me.Controls.Add(Me.criterion2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.lblNoFile)
        Me.Controls.Add(Me.lblNoImg)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.ListFind)
        Me.Controls.Add(Me.ListFiles)
        Me.Controls.Add(Me.btnSaveBook)
        Me.Controls.Add(Me.txtOpenFiles)
        Me.Controls.Add(Me.txtCategory4)
        Me.Controls.Add(Me.txtCategory3)
        Me.Controls.Add(Me.txtCategory2)
        Me.Controls.Add(Me.txtCategory1)
        Me.Controls.Add(Me.ListCategory4)
        Me.Controls.Add(Me.ListCategory3)
        Me.Controls.Add(Me.ListCategory2)
        Me.Controls.Add(Me.ListCategory1)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.txtLanguage)
        Me.Controls.Add(Me.txtCover)
        Me.Controls.Add(Me.txtAviable)
        Me.Controls.Add(Me.txtPrice)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.AviableNo)
        Me.Controls.Add(Me.AviableYes)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtSize)
        Me.Controls.Add(Me.txtWeight)
        Me.Controls.Add(Me.txtPages)
        Me.Controls.Add(Me.txtCatalojen)
        Me.Controls.Add(Me.txtISBN)
        Me.Controls.Add(Me.txtYear)
        Me.Controls.Add(Me.txtPublisher)
        Me.Controls.Add(Me.txtAuthor)
        Me.Controls.Add(Me.RemoveCover)
        Me.Controls.Add(Me.BrowseCover)
        Me.Controls.Add(Me.txtPicCover)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.ListOpenCat4)
        Me.Controls.Add(Me.ListOpenCat3)
        Me.Controls.Add(Me.ListOpenCat2)
        Me.Controls.Add(Me.ListOpenCat1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtAnotation)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtBook)
        Me.Controls.Add(Me.btnDeleteBook)
        Me.Controls.Add(Me.btnNewBook)
        Me.Controls.Add(Me.btnRefreshBooks)
        Me.Controls.Add(Me.BooksList)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnSearchBook)
        Me.Controls.Add(Me.txtSearchBook)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "FormBooks"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Добавяне / Редактиране на Книги"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAviable, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtSearchBook As System.Windows.Forms.TextBox
    Friend WithEvents btnSearchBook As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BooksList As System.Windows.Forms.ListBox
    Friend WithEvents btnRefreshBooks As System.Windows.Forms.Button
    Friend WithEvents btnNewBook As System.Windows.Forms.Button
    Friend WithEvents btnDeleteBook As System.Windows.Forms.Button
    Friend WithEvents txtBook As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtAnotation As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ListOpenCat1 As System.Windows.Forms.ListBox
    Friend WithEvents ListOpenCat2 As System.Windows.Forms.ListBox
    Friend WithEvents ListOpenCat3 As System.Windows.Forms.ListBox
    Friend WithEvents ListOpenCat4 As System.Windows.Forms.ListBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtPicCover As System.Windows.Forms.TextBox
    Friend WithEvents BrowseCover As System.Windows.Forms.Button
    Friend WithEvents RemoveCover As System.Windows.Forms.Button
    Friend WithEvents txtAuthor As System.Windows.Forms.TextBox
    Friend WithEvents txtPublisher As System.Windows.Forms.TextBox
    Friend WithEvents txtYear As System.Windows.Forms.TextBox
    Friend WithEvents txtISBN As System.Windows.Forms.TextBox
    Friend WithEvents txtCatalojen As System.Windows.Forms.TextBox
    Friend WithEvents txtPages As System.Windows.Forms.TextBox
    Friend WithEvents txtWeight As System.Windows.Forms.TextBox
    Friend WithEvents txtSize As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents AviableYes As System.Windows.Forms.RadioButton
    Friend WithEvents AviableNo As System.Windows.Forms.RadioButton
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtPrice As System.Windows.Forms.TextBox
    Friend WithEvents txtAviable As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtCover As System.Windows.Forms.ComboBox
    Friend WithEvents txtLanguage As System.Windows.Forms.ComboBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents ListCategory1 As System.Windows.Forms.ListBox
    Friend WithEvents ListCategory2 As System.Windows.Forms.ListBox
    Friend WithEvents ListCategory3 As System.Windows.Forms.ListBox
    Friend WithEvents ListCategory4 As System.Windows.Forms.ListBox
    Friend WithEvents txtCategory1 As System.Windows.Forms.TextBox
    Friend WithEvents txtCategory2 As System.Windows.Forms.TextBox
    Friend WithEvents txtCategory3 As System.Windows.Forms.TextBox
    Friend WithEvents txtCategory4 As System.Windows.Forms.TextBox
    Friend WithEvents txtOpenFiles As System.Windows.Forms.TextBox
    Friend WithEvents btnSaveBook As System.Windows.Forms.Button
    Friend WithEvents ListFiles As System.Windows.Forms.ListBox
    Friend WithEvents ListFind As System.Windows.Forms.ListBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblNoImg As System.Windows.Forms.Label
    Friend WithEvents lblNoFile As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents criterion2 As System.Windows.Forms.ComboBox
    Friend WithEvents ListName As System.Windows.Forms.ListBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents MnuMovePics2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
