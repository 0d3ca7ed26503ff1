<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MnuBooksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuElectronicsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuCategoriesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuProducersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuBooksToolStripMenuItem, Me.MnuElectronicsToolStripMenuItem, Me.MnuCategoriesToolStripMenuItem, Me.MnuProducersToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(584, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MnuBooksToolStripMenuItem
        '
        Me.MnuBooksToolStripMenuItem.Name = "MnuBooksToolStripMenuItem"
        Me.MnuBooksToolStripMenuItem.Size = New System.Drawing.Size(52, 20)
        Me.MnuBooksToolStripMenuItem.Text = "Книги"
        '
        'MnuElectronicsToolStripMenuItem
        '
        Me.MnuElectronicsToolStripMenuItem.Name = "MnuElectronicsToolStripMenuItem"
        Me.MnuElectronicsToolStripMenuItem.Size = New System.Drawing.Size(157, 20)
        Me.MnuElectronicsToolStripMenuItem.Text = "Електронни компоненти"
        '
        'MnuCategoriesToolStripMenuItem
        '
        Me.MnuCategoriesToolStripMenuItem.Name = "MnuCategoriesToolStripMenuItem"
        Me.MnuCategoriesToolStripMenuItem.Size = New System.Drawing.Size(79, 20)
        Me.MnuCategoriesToolStripMenuItem.Text = "Категории"
        '
        'MnuProducersToolStripMenuItem
        '
        Me.MnuProducersToolStripMenuItem.Name = "MnuProducersToolStripMenuItem"
        Me.MnuProducersToolStripMenuItem.Size = New System.Drawing.Size(100, 20)
        Me.MnuProducersToolStripMenuItem.Text = "Производители"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(584, 120)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.Text = "Copywriter"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents MnuBooksToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuElectronicsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuCategoriesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuProducersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
