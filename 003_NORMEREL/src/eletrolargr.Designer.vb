<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class eletrolargr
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(eletrolargr))
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.chapa = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.aba = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.acab = New System.Windows.Forms.ComboBox()
        Me.raio = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.larg = New System.Windows.Forms.ComboBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.ncheck = New System.Windows.Forms.ListBox()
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
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.ForeColor = System.Drawing.Color.Black
        Me.CheckBox1.Location = New System.Drawing.Point(23, 323)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(82, 20)
        Me.CheckBox1.TabIndex = 65
        Me.CheckBox1.Text = "Perfurado"
        Me.CheckBox1.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(20, 241)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(45, 16)
        Me.Label7.TabIndex = 64
        Me.Label7.Text = "Chapa"
        '
        'chapa
        '
        Me.chapa.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chapa.FormattingEnabled = True
        Me.chapa.Location = New System.Drawing.Point(84, 238)
        Me.chapa.Name = "chapa"
        Me.chapa.Size = New System.Drawing.Size(106, 24)
        Me.chapa.TabIndex = 63
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(230, 197)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(31, 16)
        Me.Label1.TabIndex = 62
        Me.Label1.Text = "Aba"
        '
        'aba
        '
        Me.aba.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aba.FormattingEnabled = True
        Me.aba.Items.AddRange(New Object() {"50", "75", "100", "150"})
        Me.aba.Location = New System.Drawing.Point(277, 194)
        Me.aba.Name = "aba"
        Me.aba.Size = New System.Drawing.Size(106, 24)
        Me.aba.TabIndex = 61
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(100, 360)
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
        Me.Label5.Location = New System.Drawing.Point(20, 284)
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
        Me.acab.Location = New System.Drawing.Point(114, 281)
        Me.acab.Name = "acab"
        Me.acab.Size = New System.Drawing.Size(269, 24)
        Me.acab.TabIndex = 58
        '
        'raio
        '
        Me.raio.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.raio.FormattingEnabled = True
        Me.raio.Items.AddRange(New Object() {"150", "200", "300", "500"})
        Me.raio.Location = New System.Drawing.Point(277, 238)
        Me.raio.Name = "raio"
        Me.raio.Size = New System.Drawing.Size(106, 24)
        Me.raio.TabIndex = 55
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(230, 241)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(34, 16)
        Me.Label3.TabIndex = 54
        Me.Label3.Text = "Raio"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(20, 197)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 16)
        Me.Label2.TabIndex = 53
        Me.Label2.Text = "Largura"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(160, 385)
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
        Me.larg.Items.AddRange(New Object() {"50", "75", "100", "150", "200", "300", "400", "500", "600", "700", "800"})
        Me.larg.Location = New System.Drawing.Point(84, 194)
        Me.larg.Name = "larg"
        Me.larg.Size = New System.Drawing.Size(106, 24)
        Me.larg.TabIndex = 50
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(108, 8)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(180, 145)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 49
        Me.PictureBox1.TabStop = False
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(29, 143)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(36, 17)
        Me.ListBox1.TabIndex = 67
        Me.ListBox1.Visible = False
        '
        'ncheck
        '
        Me.ncheck.FormattingEnabled = True
        Me.ncheck.Location = New System.Drawing.Point(128, 326)
        Me.ncheck.Name = "ncheck"
        Me.ncheck.Size = New System.Drawing.Size(36, 17)
        Me.ncheck.TabIndex = 68
        Me.ncheck.Visible = False
        '
        'compara5
        '
        Me.compara5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.compara5.FormattingEnabled = True
        Me.compara5.Location = New System.Drawing.Point(199, 77)
        Me.compara5.Name = "compara5"
        Me.compara5.Size = New System.Drawing.Size(83, 24)
        Me.compara5.TabIndex = 74
        '
        'compara4
        '
        Me.compara4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.compara4.FormattingEnabled = True
        Me.compara4.Location = New System.Drawing.Point(199, 55)
        Me.compara4.Name = "compara4"
        Me.compara4.Size = New System.Drawing.Size(83, 24)
        Me.compara4.TabIndex = 73
        '
        'compara3
        '
        Me.compara3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.compara3.FormattingEnabled = True
        Me.compara3.Location = New System.Drawing.Point(122, 125)
        Me.compara3.Name = "compara3"
        Me.compara3.Size = New System.Drawing.Size(57, 24)
        Me.compara3.TabIndex = 72
        '
        'compara2
        '
        Me.compara2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.compara2.FormattingEnabled = True
        Me.compara2.Location = New System.Drawing.Point(122, 101)
        Me.compara2.Name = "compara2"
        Me.compara2.Size = New System.Drawing.Size(57, 24)
        Me.compara2.TabIndex = 71
        '
        'compara1
        '
        Me.compara1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.compara1.FormattingEnabled = True
        Me.compara1.Location = New System.Drawing.Point(122, 77)
        Me.compara1.Name = "compara1"
        Me.compara1.Size = New System.Drawing.Size(57, 24)
        Me.compara1.TabIndex = 70
        '
        'compara
        '
        Me.compara.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.compara.FormattingEnabled = True
        Me.compara.Location = New System.Drawing.Point(122, 54)
        Me.compara.Name = "compara"
        Me.compara.Size = New System.Drawing.Size(57, 24)
        Me.compara.TabIndex = 69
        '
        'Descr
        '
        Me.Descr.BackColor = System.Drawing.Color.Transparent
        Me.Descr.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Descr.ForeColor = System.Drawing.Color.Black
        Me.Descr.Location = New System.Drawing.Point(100, 161)
        Me.Descr.Name = "Descr"
        Me.Descr.Size = New System.Drawing.Size(209, 16)
        Me.Descr.TabIndex = 83
        Me.Descr.Text = "Comprimento mais Altura = a nada"
        Me.Descr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'eletrolargr
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(397, 426)
        Me.ControlBox = False
        Me.Controls.Add(Me.Descr)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.compara5)
        Me.Controls.Add(Me.compara4)
        Me.Controls.Add(Me.compara3)
        Me.Controls.Add(Me.compara2)
        Me.Controls.Add(Me.compara1)
        Me.Controls.Add(Me.compara)
        Me.Controls.Add(Me.ncheck)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.chapa)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.aba)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.acab)
        Me.Controls.Add(Me.raio)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.larg)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "eletrolargr"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Quadro de Medidas"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents chapa As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents aba As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents acab As System.Windows.Forms.ComboBox
    Friend WithEvents raio As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents larg As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents ncheck As System.Windows.Forms.ListBox
    Friend WithEvents compara5 As System.Windows.Forms.ComboBox
    Friend WithEvents compara4 As System.Windows.Forms.ComboBox
    Friend WithEvents compara3 As System.Windows.Forms.ComboBox
    Friend WithEvents compara2 As System.Windows.Forms.ComboBox
    Friend WithEvents compara1 As System.Windows.Forms.ComboBox
    Friend WithEvents compara As System.Windows.Forms.ComboBox
    Friend WithEvents Descr As System.Windows.Forms.Label
End Class
