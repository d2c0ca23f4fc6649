<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class leitojunc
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(leitojunc))
        Me.Label7 = New System.Windows.Forms.Label()
        Me.tipoaba = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.combobox1 = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.acab = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tpleito = New System.Windows.Forms.ComboBox()
        Me.chapa = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.larg = New System.Windows.Forms.ComboBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.compara6 = New System.Windows.Forms.ComboBox()
        Me.compara5 = New System.Windows.Forms.ComboBox()
        Me.compara4 = New System.Windows.Forms.ComboBox()
        Me.compara3 = New System.Windows.Forms.ComboBox()
        Me.compara2 = New System.Windows.Forms.ComboBox()
        Me.compara1 = New System.Windows.Forms.ComboBox()
        Me.compara = New System.Windows.Forms.ComboBox()
        Me.Descr = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(20, 290)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(76, 16)
        Me.Label7.TabIndex = 64
        Me.Label7.Text = "Tipo de Aba"
        '
        'tipoaba
        '
        Me.tipoaba.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tipoaba.FormattingEnabled = True
        Me.tipoaba.Items.AddRange(New Object() {"Externa", "Interna"})
        Me.tipoaba.Location = New System.Drawing.Point(114, 287)
        Me.tipoaba.Name = "tipoaba"
        Me.tipoaba.Size = New System.Drawing.Size(83, 24)
        Me.tipoaba.TabIndex = 63
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(234, 203)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 16)
        Me.Label1.TabIndex = 62
        Me.Label1.Text = "Largura"
        '
        'combobox1
        '
        Me.combobox1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.combobox1.FormattingEnabled = True
        Me.combobox1.Items.AddRange(New Object() {"200", "300", "400", "500", "600", "700", "800", "900", "1000", "1100", "1200", "1500"})
        Me.combobox1.Location = New System.Drawing.Point(300, 200)
        Me.combobox1.Name = "combobox1"
        Me.combobox1.Size = New System.Drawing.Size(83, 24)
        Me.combobox1.TabIndex = 61
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(100, 366)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(195, 16)
        Me.Label6.TabIndex = 60
        Me.Label6.Text = "OBS: Dimensões em Milímetros"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(20, 332)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(81, 16)
        Me.Label5.TabIndex = 59
        Me.Label5.Text = "Acabamento"
        '
        'acab
        '
        Me.acab.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.acab.FormattingEnabled = True
        Me.acab.Items.AddRange(New Object() {"PZ - Pré-Zincado à fogo", "GE - Galvanizado Eletrolítico", "GF - Galvanizado à fogo", "PT - Pintura Eletrostática à pó", "AI - Aço Inox", "AL - Alumínio"})
        Me.acab.Location = New System.Drawing.Point(114, 329)
        Me.acab.Name = "acab"
        Me.acab.Size = New System.Drawing.Size(269, 24)
        Me.acab.TabIndex = 58
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(20, 247)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(82, 16)
        Me.Label4.TabIndex = 57
        Me.Label4.Text = "Tipo de Leito"
        '
        'tpleito
        '
        Me.tpleito.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tpleito.FormattingEnabled = True
        Me.tpleito.Location = New System.Drawing.Point(114, 244)
        Me.tpleito.Name = "tpleito"
        Me.tpleito.Size = New System.Drawing.Size(83, 24)
        Me.tpleito.TabIndex = 56
        '
        'chapa
        '
        Me.chapa.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chapa.FormattingEnabled = True
        Me.chapa.Items.AddRange(New Object() {"#16", "#14", "#12"})
        Me.chapa.Location = New System.Drawing.Point(300, 244)
        Me.chapa.Name = "chapa"
        Me.chapa.Size = New System.Drawing.Size(83, 24)
        Me.chapa.TabIndex = 55
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(234, 247)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(45, 16)
        Me.Label3.TabIndex = 54
        Me.Label3.Text = "Chapa"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(20, 203)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 16)
        Me.Label2.TabIndex = 53
        Me.Label2.Text = "Largura"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(160, 391)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 51
        Me.Button1.Text = "OK"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'larg
        '
        Me.larg.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.larg.FormattingEnabled = True
        Me.larg.Location = New System.Drawing.Point(114, 200)
        Me.larg.Name = "larg"
        Me.larg.Size = New System.Drawing.Size(83, 24)
        Me.larg.TabIndex = 50
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(113, 15)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(180, 145)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 49
        Me.PictureBox1.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(234, 280)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(59, 32)
        Me.Label8.TabIndex = 65
        Me.Label8.Text = " Ângulo " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Opcional"
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(300, 290)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(85, 22)
        Me.TextBox1.TabIndex = 66
        Me.TextBox1.Text = "0"
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(35, 162)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(36, 17)
        Me.ListBox1.TabIndex = 68
        Me.ListBox1.Visible = False
        '
        'ListBox2
        '
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.Location = New System.Drawing.Point(35, 94)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(36, 17)
        Me.ListBox2.TabIndex = 69
        Me.ListBox2.Visible = False
        '
        'compara6
        '
        Me.compara6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.compara6.FormattingEnabled = True
        Me.compara6.Location = New System.Drawing.Point(222, 94)
        Me.compara6.Name = "compara6"
        Me.compara6.Size = New System.Drawing.Size(57, 24)
        Me.compara6.TabIndex = 104
        '
        'compara5
        '
        Me.compara5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.compara5.FormattingEnabled = True
        Me.compara5.Location = New System.Drawing.Point(211, 73)
        Me.compara5.Name = "compara5"
        Me.compara5.Size = New System.Drawing.Size(57, 24)
        Me.compara5.TabIndex = 103
        '
        'compara4
        '
        Me.compara4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.compara4.FormattingEnabled = True
        Me.compara4.Location = New System.Drawing.Point(159, 135)
        Me.compara4.Name = "compara4"
        Me.compara4.Size = New System.Drawing.Size(57, 24)
        Me.compara4.TabIndex = 102
        '
        'compara3
        '
        Me.compara3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.compara3.FormattingEnabled = True
        Me.compara3.Location = New System.Drawing.Point(159, 114)
        Me.compara3.Name = "compara3"
        Me.compara3.Size = New System.Drawing.Size(57, 24)
        Me.compara3.TabIndex = 101
        '
        'compara2
        '
        Me.compara2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.compara2.FormattingEnabled = True
        Me.compara2.Location = New System.Drawing.Point(159, 94)
        Me.compara2.Name = "compara2"
        Me.compara2.Size = New System.Drawing.Size(57, 24)
        Me.compara2.TabIndex = 100
        '
        'compara1
        '
        Me.compara1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.compara1.FormattingEnabled = True
        Me.compara1.Location = New System.Drawing.Point(159, 73)
        Me.compara1.Name = "compara1"
        Me.compara1.Size = New System.Drawing.Size(57, 24)
        Me.compara1.TabIndex = 99
        '
        'compara
        '
        Me.compara.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.compara.FormattingEnabled = True
        Me.compara.Location = New System.Drawing.Point(159, 50)
        Me.compara.Name = "compara"
        Me.compara.Size = New System.Drawing.Size(57, 24)
        Me.compara.TabIndex = 98
        '
        'Descr
        '
        Me.Descr.BackColor = System.Drawing.Color.Transparent
        Me.Descr.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Descr.ForeColor = System.Drawing.Color.Black
        Me.Descr.Location = New System.Drawing.Point(100, 167)
        Me.Descr.Name = "Descr"
        Me.Descr.Size = New System.Drawing.Size(209, 16)
        Me.Descr.TabIndex = 105
        Me.Descr.Text = "Comprimento mais Altura = a nada"
        Me.Descr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'leitojunc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(397, 431)
        Me.ControlBox = False
        Me.Controls.Add(Me.Descr)
        Me.Controls.Add(Me.ListBox2)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.tipoaba)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.combobox1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.acab)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.tpleito)
        Me.Controls.Add(Me.chapa)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.larg)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.compara6)
        Me.Controls.Add(Me.compara5)
        Me.Controls.Add(Me.compara4)
        Me.Controls.Add(Me.compara3)
        Me.Controls.Add(Me.compara2)
        Me.Controls.Add(Me.compara1)
        Me.Controls.Add(Me.compara)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "leitojunc"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Quadro de Medidas"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents tipoaba As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents combobox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents acab As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tpleito As System.Windows.Forms.ComboBox
    Friend WithEvents chapa As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents larg As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents compara6 As System.Windows.Forms.ComboBox
    Friend WithEvents compara5 As System.Windows.Forms.ComboBox
    Friend WithEvents compara4 As System.Windows.Forms.ComboBox
    Friend WithEvents compara3 As System.Windows.Forms.ComboBox
    Friend WithEvents compara2 As System.Windows.Forms.ComboBox
    Friend WithEvents compara1 As System.Windows.Forms.ComboBox
    Friend WithEvents compara As System.Windows.Forms.ComboBox
    Friend WithEvents Descr As System.Windows.Forms.Label
End Class
