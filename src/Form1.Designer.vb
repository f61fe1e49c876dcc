<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Button1 = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ИграToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.НачатьToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Уровень1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Уровень2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ТестToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ПравилаИгрыToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ДополнительноToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ВСетиToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ссылка1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ссылка2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.SaddleBrown
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1.Font = New System.Drawing.Font("Bookman Old Style", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(277, 491)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(104, 25)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Проверка"
        Me.Button1.UseVisualStyleBackColor = False
        Me.Button1.Visible = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.SaddleBrown
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ИграToolStripMenuItem, Me.ToolStripMenuItem1, Me.ToolStripMenuItem2, Me.ДополнительноToolStripMenuItem, Me.ToolStripMenuItem3, Me.ВСетиToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(634, 32)
        Me.MenuStrip1.TabIndex = 2
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ИграToolStripMenuItem
        '
        Me.ИграToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.НачатьToolStripMenuItem, Me.ТестToolStripMenuItem, Me.ПравилаИгрыToolStripMenuItem})
        Me.ИграToolStripMenuItem.Font = New System.Drawing.Font("Bookman Old Style", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ИграToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.ИграToolStripMenuItem.Name = "ИграToolStripMenuItem"
        Me.ИграToolStripMenuItem.Size = New System.Drawing.Size(76, 28)
        Me.ИграToolStripMenuItem.Text = "Игра"
        '
        'НачатьToolStripMenuItem
        '
        Me.НачатьToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Уровень1ToolStripMenuItem, Me.Уровень2ToolStripMenuItem})
        Me.НачатьToolStripMenuItem.Name = "НачатьToolStripMenuItem"
        Me.НачатьToolStripMenuItem.Size = New System.Drawing.Size(260, 28)
        Me.НачатьToolStripMenuItem.Text = "Начать"
        '
        'Уровень1ToolStripMenuItem
        '
        Me.Уровень1ToolStripMenuItem.Name = "Уровень1ToolStripMenuItem"
        Me.Уровень1ToolStripMenuItem.Size = New System.Drawing.Size(211, 28)
        Me.Уровень1ToolStripMenuItem.Text = "Уровень 1"
        '
        'Уровень2ToolStripMenuItem
        '
        Me.Уровень2ToolStripMenuItem.Name = "Уровень2ToolStripMenuItem"
        Me.Уровень2ToolStripMenuItem.Size = New System.Drawing.Size(211, 28)
        Me.Уровень2ToolStripMenuItem.Text = "Уровень 2"
        '
        'ТестToolStripMenuItem
        '
        Me.ТестToolStripMenuItem.Name = "ТестToolStripMenuItem"
        Me.ТестToolStripMenuItem.Size = New System.Drawing.Size(260, 28)
        Me.ТестToolStripMenuItem.Text = "Тест"
        Me.ТестToolStripMenuItem.Visible = False
        '
        'ПравилаИгрыToolStripMenuItem
        '
        Me.ПравилаИгрыToolStripMenuItem.Name = "ПравилаИгрыToolStripMenuItem"
        Me.ПравилаИгрыToolStripMenuItem.Size = New System.Drawing.Size(260, 28)
        Me.ПравилаИгрыToolStripMenuItem.Text = "Правила Игры"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(22, 28)
        Me.ToolStripMenuItem1.Text = " "
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.ForeColor = System.Drawing.Color.SaddleBrown
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(85, 28)
        Me.ToolStripMenuItem2.Text = "___________"
        '
        'ДополнительноToolStripMenuItem
        '
        Me.ДополнительноToolStripMenuItem.Font = New System.Drawing.Font("Bookman Old Style", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ДополнительноToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.ДополнительноToolStripMenuItem.Name = "ДополнительноToolStripMenuItem"
        Me.ДополнительноToolStripMenuItem.Size = New System.Drawing.Size(185, 28)
        Me.ДополнительноToolStripMenuItem.Text = "История игры"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.ForeColor = System.Drawing.Color.SaddleBrown
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(91, 28)
        Me.ToolStripMenuItem3.Text = "____________"
        '
        'ВСетиToolStripMenuItem
        '
        Me.ВСетиToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Ссылка1, Me.Ссылка2})
        Me.ВСетиToolStripMenuItem.Font = New System.Drawing.Font("Bookman Old Style", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ВСетиToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.ВСетиToolStripMenuItem.Name = "ВСетиToolStripMenuItem"
        Me.ВСетиToolStripMenuItem.Size = New System.Drawing.Size(96, 28)
        Me.ВСетиToolStripMenuItem.Text = "В сети"
        '
        'Ссылка1
        '
        Me.Ссылка1.Font = New System.Drawing.Font("Bookman Old Style", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Ссылка1.Name = "Ссылка1"
        Me.Ссылка1.Size = New System.Drawing.Size(482, 22)
        Me.Ссылка1.Text = "http://games.biblprog.org.ua/ru/sudoku/history_rules/"
        '
        'Ссылка2
        '
        Me.Ссылка2.Font = New System.Drawing.Font("Bookman Old Style", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Ссылка2.Name = "Ссылка2"
        Me.Ссылка2.Size = New System.Drawing.Size(482, 22)
        Me.Ссылка2.Text = "http://www.sudoku-club.ru/history.html"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Sienna
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Location = New System.Drawing.Point(546, 47)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(88, 88)
        Me.Panel1.TabIndex = 3
        Me.Panel1.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 186)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(634, 341)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 4
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(0, 32)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(634, 171)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 5
        Me.PictureBox2.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(0, 32)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(634, 498)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 6
        Me.PictureBox3.TabStop = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(634, 528)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.PictureBox3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Судоку"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ИграToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents НачатьToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Уровень1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Уровень2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ТестToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ПравилаИгрыToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ДополнительноToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ВСетиToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Ссылка1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Ссылка2 As System.Windows.Forms.ToolStripMenuItem

End Class
