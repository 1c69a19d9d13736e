<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Calculator
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Private mainMenu1 As System.Windows.Forms.MainMenu

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Calculator))
        Me.mainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Tipka1 = New System.Windows.Forms.Button
        Me.Tipka2 = New System.Windows.Forms.Button
        Me.Tipka3 = New System.Windows.Forms.Button
        Me.Tipka4 = New System.Windows.Forms.Button
        Me.Tipka5 = New System.Windows.Forms.Button
        Me.Tipka6 = New System.Windows.Forms.Button
        Me.Tipka7 = New System.Windows.Forms.Button
        Me.Tipka8 = New System.Windows.Forms.Button
        Me.Tipka9 = New System.Windows.Forms.Button
        Me.TipkaPlus = New System.Windows.Forms.Button
        Me.TipkaMinus = New System.Windows.Forms.Button
        Me.TipkaJednako = New System.Windows.Forms.Button
        Me.TipkaClear = New System.Windows.Forms.Button
        Me.Tipka0 = New System.Windows.Forms.Button
        Me.TipkaPuta = New System.Windows.Forms.Button
        Me.TipkaPodjeli = New System.Windows.Forms.Button
        Me.Ekran = New System.Windows.Forms.TextBox
        Me.TipkaTocka = New System.Windows.Forms.Button
        Me.PromjenaPredznaka = New System.Windows.Forms.Button
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.MenuItem1)
        '
        'MenuItem1
        '
        Me.MenuItem1.Text = "Zatvori"
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(240, 26)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'Tipka1
        '
        Me.Tipka1.BackColor = System.Drawing.Color.Yellow
        Me.Tipka1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Tipka1.Location = New System.Drawing.Point(21, 125)
        Me.Tipka1.Name = "Tipka1"
        Me.Tipka1.Size = New System.Drawing.Size(32, 24)
        Me.Tipka1.TabIndex = 3
        Me.Tipka1.Text = "1"
        '
        'Tipka2
        '
        Me.Tipka2.BackColor = System.Drawing.Color.Yellow
        Me.Tipka2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Tipka2.Location = New System.Drawing.Point(62, 125)
        Me.Tipka2.Name = "Tipka2"
        Me.Tipka2.Size = New System.Drawing.Size(32, 24)
        Me.Tipka2.TabIndex = 4
        Me.Tipka2.Text = "2"
        '
        'Tipka3
        '
        Me.Tipka3.BackColor = System.Drawing.Color.Yellow
        Me.Tipka3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Tipka3.Location = New System.Drawing.Point(103, 125)
        Me.Tipka3.Name = "Tipka3"
        Me.Tipka3.Size = New System.Drawing.Size(32, 24)
        Me.Tipka3.TabIndex = 5
        Me.Tipka3.Text = "3"
        '
        'Tipka4
        '
        Me.Tipka4.BackColor = System.Drawing.Color.Yellow
        Me.Tipka4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Tipka4.Location = New System.Drawing.Point(21, 95)
        Me.Tipka4.Name = "Tipka4"
        Me.Tipka4.Size = New System.Drawing.Size(32, 24)
        Me.Tipka4.TabIndex = 6
        Me.Tipka4.Text = "4"
        '
        'Tipka5
        '
        Me.Tipka5.BackColor = System.Drawing.Color.Yellow
        Me.Tipka5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Tipka5.Location = New System.Drawing.Point(62, 95)
        Me.Tipka5.Name = "Tipka5"
        Me.Tipka5.Size = New System.Drawing.Size(32, 24)
        Me.Tipka5.TabIndex = 7
        Me.Tipka5.Text = "5"
        '
        'Tipka6
        '
        Me.Tipka6.BackColor = System.Drawing.Color.Yellow
        Me.Tipka6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Tipka6.Location = New System.Drawing.Point(103, 95)
        Me.Tipka6.Name = "Tipka6"
        Me.Tipka6.Size = New System.Drawing.Size(32, 24)
        Me.Tipka6.TabIndex = 8
        Me.Tipka6.Text = "6"
        '
        'Tipka7
        '
        Me.Tipka7.BackColor = System.Drawing.Color.Yellow
        Me.Tipka7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Tipka7.Location = New System.Drawing.Point(21, 65)
        Me.Tipka7.Name = "Tipka7"
        Me.Tipka7.Size = New System.Drawing.Size(32, 24)
        Me.Tipka7.TabIndex = 9
        Me.Tipka7.Text = "7"
        '
        'Tipka8
        '
        Me.Tipka8.BackColor = System.Drawing.Color.Yellow
        Me.Tipka8.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Tipka8.Location = New System.Drawing.Point(62, 65)
        Me.Tipka8.Name = "Tipka8"
        Me.Tipka8.Size = New System.Drawing.Size(32, 24)
        Me.Tipka8.TabIndex = 10
        Me.Tipka8.Text = "8"
        '
        'Tipka9
        '
        Me.Tipka9.BackColor = System.Drawing.Color.Yellow
        Me.Tipka9.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Tipka9.Location = New System.Drawing.Point(103, 65)
        Me.Tipka9.Name = "Tipka9"
        Me.Tipka9.Size = New System.Drawing.Size(32, 24)
        Me.Tipka9.TabIndex = 11
        Me.Tipka9.Text = "9"
        '
        'TipkaPlus
        '
        Me.TipkaPlus.BackColor = System.Drawing.Color.Yellow
        Me.TipkaPlus.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.TipkaPlus.Location = New System.Drawing.Point(144, 65)
        Me.TipkaPlus.Name = "TipkaPlus"
        Me.TipkaPlus.Size = New System.Drawing.Size(32, 24)
        Me.TipkaPlus.TabIndex = 12
        Me.TipkaPlus.Text = "+"
        '
        'TipkaMinus
        '
        Me.TipkaMinus.BackColor = System.Drawing.Color.Yellow
        Me.TipkaMinus.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.TipkaMinus.Location = New System.Drawing.Point(144, 94)
        Me.TipkaMinus.Name = "TipkaMinus"
        Me.TipkaMinus.Size = New System.Drawing.Size(32, 24)
        Me.TipkaMinus.TabIndex = 13
        Me.TipkaMinus.Text = "-"
        '
        'TipkaJednako
        '
        Me.TipkaJednako.BackColor = System.Drawing.Color.Yellow
        Me.TipkaJednako.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.TipkaJednako.Location = New System.Drawing.Point(185, 94)
        Me.TipkaJednako.Name = "TipkaJednako"
        Me.TipkaJednako.Size = New System.Drawing.Size(32, 85)
        Me.TipkaJednako.TabIndex = 14
        Me.TipkaJednako.Text = "="
        '
        'TipkaClear
        '
        Me.TipkaClear.BackColor = System.Drawing.Color.Yellow
        Me.TipkaClear.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.TipkaClear.Location = New System.Drawing.Point(185, 65)
        Me.TipkaClear.Name = "TipkaClear"
        Me.TipkaClear.Size = New System.Drawing.Size(32, 24)
        Me.TipkaClear.TabIndex = 15
        Me.TipkaClear.Text = "C"
        '
        'Tipka0
        '
        Me.Tipka0.BackColor = System.Drawing.Color.Yellow
        Me.Tipka0.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Tipka0.Location = New System.Drawing.Point(62, 155)
        Me.Tipka0.Name = "Tipka0"
        Me.Tipka0.Size = New System.Drawing.Size(32, 24)
        Me.Tipka0.TabIndex = 16
        Me.Tipka0.Text = "0"
        '
        'TipkaPuta
        '
        Me.TipkaPuta.BackColor = System.Drawing.Color.Yellow
        Me.TipkaPuta.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.TipkaPuta.Location = New System.Drawing.Point(144, 126)
        Me.TipkaPuta.Name = "TipkaPuta"
        Me.TipkaPuta.Size = New System.Drawing.Size(32, 24)
        Me.TipkaPuta.TabIndex = 17
        Me.TipkaPuta.Text = "*"
        '
        'TipkaPodjeli
        '
        Me.TipkaPodjeli.BackColor = System.Drawing.Color.Yellow
        Me.TipkaPodjeli.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.TipkaPodjeli.Location = New System.Drawing.Point(144, 155)
        Me.TipkaPodjeli.Name = "TipkaPodjeli"
        Me.TipkaPodjeli.Size = New System.Drawing.Size(32, 24)
        Me.TipkaPodjeli.TabIndex = 18
        Me.TipkaPodjeli.Text = "/"
        '
        'Ekran
        '
        Me.Ekran.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.Ekran.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Ekran.Location = New System.Drawing.Point(21, 35)
        Me.Ekran.Multiline = True
        Me.Ekran.Name = "Ekran"
        Me.Ekran.Size = New System.Drawing.Size(196, 21)
        Me.Ekran.TabIndex = 19
        Me.Ekran.Text = "0"
        Me.Ekran.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TipkaTocka
        '
        Me.TipkaTocka.BackColor = System.Drawing.Color.Yellow
        Me.TipkaTocka.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.TipkaTocka.Location = New System.Drawing.Point(21, 155)
        Me.TipkaTocka.Name = "TipkaTocka"
        Me.TipkaTocka.Size = New System.Drawing.Size(32, 24)
        Me.TipkaTocka.TabIndex = 20
        Me.TipkaTocka.Text = "."
        '
        'PromjenaPredznaka
        '
        Me.PromjenaPredznaka.BackColor = System.Drawing.Color.Yellow
        Me.PromjenaPredznaka.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.PromjenaPredznaka.Location = New System.Drawing.Point(103, 155)
        Me.PromjenaPredznaka.Name = "PromjenaPredznaka"
        Me.PromjenaPredznaka.Size = New System.Drawing.Size(32, 24)
        Me.PromjenaPredznaka.TabIndex = 22
        Me.PromjenaPredznaka.Text = "+/-"
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(10, 0)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(85, 23)
        '
        'Calculator
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(82, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(99, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PromjenaPredznaka)
        Me.Controls.Add(Me.TipkaTocka)
        Me.Controls.Add(Me.Ekran)
        Me.Controls.Add(Me.TipkaPodjeli)
        Me.Controls.Add(Me.TipkaPuta)
        Me.Controls.Add(Me.Tipka0)
        Me.Controls.Add(Me.TipkaClear)
        Me.Controls.Add(Me.TipkaJednako)
        Me.Controls.Add(Me.TipkaMinus)
        Me.Controls.Add(Me.TipkaPlus)
        Me.Controls.Add(Me.Tipka9)
        Me.Controls.Add(Me.Tipka8)
        Me.Controls.Add(Me.Tipka7)
        Me.Controls.Add(Me.Tipka6)
        Me.Controls.Add(Me.Tipka5)
        Me.Controls.Add(Me.Tipka4)
        Me.Controls.Add(Me.Tipka3)
        Me.Controls.Add(Me.Tipka2)
        Me.Controls.Add(Me.Tipka1)
        Me.Controls.Add(Me.PictureBox1)
        Me.KeyPreview = True
        Me.Menu = Me.mainMenu1
        Me.Name = "Calculator"
        Me.Text = "Calculator"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Tipka1 As System.Windows.Forms.Button
    Friend WithEvents Tipka2 As System.Windows.Forms.Button
    Friend WithEvents Tipka3 As System.Windows.Forms.Button
    Friend WithEvents Tipka4 As System.Windows.Forms.Button
    Friend WithEvents Tipka5 As System.Windows.Forms.Button
    Friend WithEvents Tipka6 As System.Windows.Forms.Button
    Friend WithEvents Tipka7 As System.Windows.Forms.Button
    Friend WithEvents Tipka8 As System.Windows.Forms.Button
    Friend WithEvents Tipka9 As System.Windows.Forms.Button
    Friend WithEvents TipkaPlus As System.Windows.Forms.Button
    Friend WithEvents TipkaMinus As System.Windows.Forms.Button
    Friend WithEvents TipkaJednako As System.Windows.Forms.Button
    Friend WithEvents TipkaClear As System.Windows.Forms.Button
    Friend WithEvents Tipka0 As System.Windows.Forms.Button
    Friend WithEvents TipkaPuta As System.Windows.Forms.Button
    Friend WithEvents TipkaPodjeli As System.Windows.Forms.Button
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents Ekran As System.Windows.Forms.TextBox
    Friend WithEvents TipkaTocka As System.Windows.Forms.Button
    Friend WithEvents PromjenaPredznaka As System.Windows.Forms.Button
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox

End Class
