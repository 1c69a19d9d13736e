<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Alarmi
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    Private mainMenu1 As System.Windows.Forms.MainMenu
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Alarmi))
        Me.mainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.CijenaLowBox = New System.Windows.Forms.TextBox
        Me.CijenaHiBox = New System.Windows.Forms.TextBox
        Me.ProfitLowBox = New System.Windows.Forms.TextBox
        Me.ProfitHiBox = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.PromjenaLowBox = New System.Windows.Forms.TextBox
        Me.PromjenaHiBox = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.MenuItem1)
        Me.mainMenu1.MenuItems.Add(Me.MenuItem2)
        '
        'MenuItem1
        '
        Me.MenuItem1.Text = "Spremi"
        '
        'MenuItem2
        '
        Me.MenuItem2.Text = "Obriši"
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(240, 27)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(82, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(99, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(13, 81)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 15)
        Me.Label2.Text = "Cijena"
        '
        'CijenaLowBox
        '
        Me.CijenaLowBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.CijenaLowBox.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.CijenaLowBox.ForeColor = System.Drawing.Color.Black
        Me.CijenaLowBox.Location = New System.Drawing.Point(77, 79)
        Me.CijenaLowBox.Name = "CijenaLowBox"
        Me.CijenaLowBox.Size = New System.Drawing.Size(50, 19)
        Me.CijenaLowBox.TabIndex = 35
        '
        'CijenaHiBox
        '
        Me.CijenaHiBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.CijenaHiBox.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.CijenaHiBox.ForeColor = System.Drawing.Color.Black
        Me.CijenaHiBox.Location = New System.Drawing.Point(133, 79)
        Me.CijenaHiBox.Name = "CijenaHiBox"
        Me.CijenaHiBox.Size = New System.Drawing.Size(50, 19)
        Me.CijenaHiBox.TabIndex = 36
        '
        'ProfitLowBox
        '
        Me.ProfitLowBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.ProfitLowBox.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.ProfitLowBox.ForeColor = System.Drawing.Color.Black
        Me.ProfitLowBox.Location = New System.Drawing.Point(77, 104)
        Me.ProfitLowBox.Name = "ProfitLowBox"
        Me.ProfitLowBox.Size = New System.Drawing.Size(50, 19)
        Me.ProfitLowBox.TabIndex = 38
        '
        'ProfitHiBox
        '
        Me.ProfitHiBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.ProfitHiBox.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.ProfitHiBox.ForeColor = System.Drawing.Color.Black
        Me.ProfitHiBox.Location = New System.Drawing.Point(133, 104)
        Me.ProfitHiBox.Name = "ProfitHiBox"
        Me.ProfitHiBox.Size = New System.Drawing.Size(50, 19)
        Me.ProfitHiBox.TabIndex = 39
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(82, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(99, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(13, 106)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 15)
        Me.Label1.Text = "Profit"
        '
        'PromjenaLowBox
        '
        Me.PromjenaLowBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.PromjenaLowBox.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.PromjenaLowBox.ForeColor = System.Drawing.Color.Black
        Me.PromjenaLowBox.Location = New System.Drawing.Point(77, 128)
        Me.PromjenaLowBox.Name = "PromjenaLowBox"
        Me.PromjenaLowBox.Size = New System.Drawing.Size(50, 19)
        Me.PromjenaLowBox.TabIndex = 42
        '
        'PromjenaHiBox
        '
        Me.PromjenaHiBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(212, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.PromjenaHiBox.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.PromjenaHiBox.ForeColor = System.Drawing.Color.Black
        Me.PromjenaHiBox.Location = New System.Drawing.Point(133, 128)
        Me.PromjenaHiBox.Name = "PromjenaHiBox"
        Me.PromjenaHiBox.Size = New System.Drawing.Size(50, 19)
        Me.PromjenaHiBox.TabIndex = 43
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(82, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(99, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(13, 130)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(51, 15)
        Me.Label3.Text = "Promjena"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(82, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(99, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(14, 39)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(51, 15)
        Me.Label4.Text = "Alarmi"
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(10, 0)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(85, 23)
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(82, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(99, Byte), Integer))
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(132, 61)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(51, 15)
        Me.Label5.Text = "Najviša"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(82, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(99, Byte), Integer))
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(77, 61)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(51, 15)
        Me.Label6.Text = "Najniža"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Alarmi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(82, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(99, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.PromjenaLowBox)
        Me.Controls.Add(Me.PromjenaHiBox)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ProfitLowBox)
        Me.Controls.Add(Me.ProfitHiBox)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CijenaLowBox)
        Me.Controls.Add(Me.CijenaHiBox)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.PictureBox1)
        Me.KeyPreview = True
        Me.Menu = Me.mainMenu1
        Me.Name = "Alarmi"
        Me.Text = "Alarmi"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CijenaLowBox As System.Windows.Forms.TextBox
    Friend WithEvents CijenaHiBox As System.Windows.Forms.TextBox
    Friend WithEvents ProfitLowBox As System.Windows.Forms.TextBox
    Friend WithEvents ProfitHiBox As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PromjenaLowBox As System.Windows.Forms.TextBox
    Friend WithEvents PromjenaHiBox As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label

End Class
