<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormProducers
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormProducers))
        Me.ListProducer = New System.Windows.Forms.ListBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.btnUpp = New System.Windows.Forms.Button()
        Me.btnDown = New System.Windows.Forms.Button()
        Me.btnAddProducer = New System.Windows.Forms.Button()
        Me.btnRemoveProducer = New System.Windows.Forms.Button()
        Me.btnSaveP = New System.Windows.Forms.Button()
        Me.ListProdCode = New System.Windows.Forms.ListBox()
        Me.txtProducerItems = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'ListProducer
        '
        Me.ListProducer.FormattingEnabled = True
        Me.ListProducer.Location = New System.Drawing.Point(12, 12)
        Me.ListProducer.Name = "ListProducer"
        Me.ListProducer.Size = New System.Drawing.Size(275, 199)
        Me.ListProducer.TabIndex = 0
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(12, 217)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(275, 20)
        Me.TextBox1.TabIndex = 1
        '
        'btnUpp
        '
        Me.btnUpp.BackColor = System.Drawing.Color.LightSalmon
        Me.btnUpp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUpp.Image = CType(resources.GetObject("btnUpp.Image"), System.Drawing.Image)
        Me.btnUpp.Location = New System.Drawing.Point(12, 243)
        Me.btnUpp.Name = "btnUpp"
        Me.btnUpp.Size = New System.Drawing.Size(130, 36)
        Me.btnUpp.TabIndex = 2
        Me.btnUpp.UseVisualStyleBackColor = False
        '
        'btnDown
        '
        Me.btnDown.BackColor = System.Drawing.Color.LightSalmon
        Me.btnDown.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDown.Image = CType(resources.GetObject("btnDown.Image"), System.Drawing.Image)
        Me.btnDown.Location = New System.Drawing.Point(157, 243)
        Me.btnDown.Name = "btnDown"
        Me.btnDown.Size = New System.Drawing.Size(130, 36)
        Me.btnDown.TabIndex = 3
        Me.btnDown.UseVisualStyleBackColor = False
        '
        'btnAddProducer
        '
        Me.btnAddProducer.BackColor = System.Drawing.Color.LightSalmon
        Me.btnAddProducer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddProducer.Location = New System.Drawing.Point(12, 285)
        Me.btnAddProducer.Name = "btnAddProducer"
        Me.btnAddProducer.Size = New System.Drawing.Size(130, 23)
        Me.btnAddProducer.TabIndex = 4
        Me.btnAddProducer.Text = "Добави"
        Me.btnAddProducer.UseVisualStyleBackColor = False
        '
        'btnRemoveProducer
        '
        Me.btnRemoveProducer.BackColor = System.Drawing.Color.LightSalmon
        Me.btnRemoveProducer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRemoveProducer.Location = New System.Drawing.Point(157, 285)
        Me.btnRemoveProducer.Name = "btnRemoveProducer"
        Me.btnRemoveProducer.Size = New System.Drawing.Size(130, 23)
        Me.btnRemoveProducer.TabIndex = 5
        Me.btnRemoveProducer.Text = "Изтрий"
        Me.btnRemoveProducer.UseVisualStyleBackColor = False
        '
        'btnSaveP
        '
        Me.btnSaveP.BackColor = System.Drawing.Color.LightSalmon
        Me.btnSaveP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSaveP.Location = New System.Drawing.Point(12, 314)
        Me.btnSaveP.Name = "btnSaveP"
        Me.btnSaveP.Size = New System.Drawing.Size(275, 23)
        Me.btnSaveP.TabIndex = 6
        Me.btnSaveP.Text = "Save !"
        Me.btnSaveP.UseVisualStyleBackColor = False
        '
        'ListProdCode
        '
        Me.ListProdCode.FormattingEnabled = True
        Me.ListProdCode.Location = New System.Drawing.Point(12, 343)
        Me.ListProdCode.Name = "ListProdCode"
        Me.ListProdCode.Size = New System.Drawing.Size(88, 30)
        Me.ListProdCode.TabIndex = 7
        '
        'txtProducerItems
        '
        Me.txtProducerItems.Location = New System.Drawing.Point(106, 343)
        Me.txtProducerItems.Multiline = True
        Me.txtProducerItems.Name = "txtProducerItems"
        Me.txtProducerItems.Size = New System.Drawing.Size(71, 30)
        Me.txtProducerItems.TabIndex = 8
        '
        'FormProducers
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(299, 342)
        Me.Controls.Add(Me.txtProducerItems)
        Me.Controls.Add(Me.ListProdCode)
        Me.Controls.Add(Me.btnSaveP)
        Me.Controls.Add(Me.btnRemoveProducer)
        Me.Controls.Add(Me.btnAddProducer)
        Me.Controls.Add(Me.btnDown)
        Me.Controls.Add(Me.btnUpp)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.ListProducer)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormProducers"
        Me.ShowInTaskbar = False
        Me.Text = "Добавяне / Редактиране на Производители"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ListProducer As System.Windows.Forms.ListBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents btnUpp As System.Windows.Forms.Button
    Friend WithEvents btnDown As System.Windows.Forms.Button
    Friend WithEvents btnAddProducer As System.Windows.Forms.Button
    Friend WithEvents btnRemoveProducer As System.Windows.Forms.Button
    Friend WithEvents btnSaveP As System.Windows.Forms.Button
    Friend WithEvents ListProdCode As System.Windows.Forms.ListBox
    Friend WithEvents txtProducerItems As System.Windows.Forms.TextBox
End Class
